-- Shared PostgreSQL database of the three programs (operators' client, reports, server).
-- Load it into an empty database: psql -d smsengine -f db/schema.sql

-- Every SMS to send; status goes PENDIENTE, EN COLA, ENVIANDO, ENVIADO, ENTREGADO (or DESCARTADO).
CREATE TABLE messages (
    id          serial PRIMARY KEY,
    status      varchar(50),
    recepient   varchar(50),
    idcarga     integer NOT NULL DEFAULT 0,
    type        varchar(50),
    scheduled   timestamp,
    sent        timestamp,
    received    timestamp,
    lastupdate  timestamp,
    result      text,
    body        text,
    referenceid varchar(100),
    channel     varchar(50),
    sender      varchar(50),
    isalert     boolean NOT NULL DEFAULT false,
    idenvio     integer,
    codigo      varchar(50),
    priority    integer NOT NULL DEFAULT 2
);

-- Every SMS and call the modem receives.
CREATE TABLE messagesIn (
    id         serial PRIMARY KEY,
    referencia varchar(100),
    fecha      timestamp,
    tipo       varchar(50),
    telefono   varchar(50),
    mensaje    text
);

-- One row per load of messages (by hand or automatic).
CREATE TABLE logCargadeDatos (
    id               serial PRIMARY KEY,
    fecha            timestamp,
    tipo             varchar(50),
    mensajes         integer NOT NULL DEFAULT 0,
    enviados         integer NOT NULL DEFAULT 0,
    comentarios      text,
    fechaCuotas      date,
    tiporecordatorio integer,
    registros        integer NOT NULL DEFAULT 0
);

-- Operators who sign in to the client; modulos is a comma-separated list of parametros MODULOS.
CREATE TABLE usuarios (
    id         serial PRIMARY KEY,
    nombre     varchar(100),
    habilitado boolean NOT NULL DEFAULT true,
    usuario    varchar(50),
    password   varchar(100),
    modulos    text
);

-- Settings shared by the programs, by name.
CREATE TABLE config (
    id     serial PRIMARY KEY,
    nombre varchar(50) NOT NULL UNIQUE,
    valor  text
);
INSERT INTO config (nombre, valor) VALUES ('AUT_WINDOWS', 'False'), ('AUT_ROL', ''),
    ('EMAIL_REPORTES', ''), ('EMAIL_SMS_RECIBIDOS', ''), ('EMAIL_CREDITO', '');

-- Lists of values by kind; MODULOS names the programs an operator may use.
CREATE TABLE parametros (
    id    serial PRIMARY KEY,
    tipo  varchar(50) NOT NULL,
    valor varchar(100)
);
INSERT INTO parametros (tipo, valor) VALUES ('MODULOS', 'OPERADORES'), ('MODULOS', 'REPORTES'), ('MODULOS', 'WEB');

-- The operators' message templates and phone lists.
CREATE TABLE plantillas (
    id        serial PRIMARY KEY,
    fecha     timestamp,
    texto     text,
    tipo      varchar(50),
    idusuario integer
);

CREATE TABLE listas (
    id        serial PRIMARY KEY,
    nombre    varchar(100),
    tipo      varchar(50),
    idusuario integer
);

CREATE TABLE lista_numeros (
    id       serial PRIMARY KEY,
    idlista  integer,
    telefono varchar(50)
);

-- Sends an operator schedules; messages.idenvio points here.
CREATE TABLE EnviosProgramados (
    id          serial PRIMARY KEY,
    fecha       timestamp,
    descripcion text,
    idusuario   integer
);

-- Each load with its messages counted by status.
CREATE VIEW estadoTodosEnvios AS
SELECT l.fecha AS Fecha, l.id AS Id, l.tipo AS Tipo, l.comentarios,
       COUNT(m.id) AS TotalSmsCargados,
       COUNT(m.id) FILTER (WHERE m.status <> 'PENDIENTE') AS Procesados,
       COUNT(m.id) FILTER (WHERE m.status = 'PENDIENTE') AS Pendientes,
       COUNT(m.id) FILTER (WHERE m.status = 'EN COLA') AS EnCola,
       COUNT(m.id) FILTER (WHERE m.status = 'ENVIANDO') AS Enviando,
       COUNT(m.id) FILTER (WHERE m.status = 'ENVIADO') AS Enviados,
       COUNT(m.id) FILTER (WHERE m.status = 'DESCARTADO') AS Cancelados,
       COUNT(m.id) FILTER (WHERE m.status = 'ENTREGADO') AS Entregados,
       COUNT(m.id) FILTER (WHERE m.result LIKE 'ENTREGADO%') AS EntregaConfirmada,
       COUNT(m.id) FILTER (WHERE m.result LIKE 'NO ENTREGADO%') AS SinEntregarConfirmado
FROM logCargadeDatos l LEFT JOIN messages m ON m.idcarga = l.id
GROUP BY l.id;

CREATE VIEW estadoEnviosHoy AS
SELECT * FROM estadoTodosEnvios WHERE CAST(Fecha AS date) = current_date;

-- Sources of the server's loads. CUOTAS: a debt's instalments, each reminded on its fechaenvio.
CREATE TABLE cuotas (
    id          serial PRIMARY KEY,
    nombre      varchar(100),
    telefono1   varchar(50),
    numerodeuda integer,
    numerocuota integer,
    montocuota  numeric(12, 2),
    moneda      varchar(10),
    fechapago   date,
    fechaenvio  date
);

-- MENSAJES: a number and its text, to send on fecha.
CREATE TABLE cargamensajes (
    id       serial PRIMARY KEY,
    fecha    date,
    telefono varchar(50),
    mensaje  text
);

CREATE FUNCTION spTraerCuotas(dia date)
RETURNS TABLE (nombre varchar, telefono1 varchar, numerodeuda integer, numerocuota integer, montocuota numeric,
               moneda varchar, fechapago date, fechaenvio date)
LANGUAGE sql AS $$
    SELECT nombre, telefono1, numerodeuda, numerocuota, montocuota, moneda, fechapago, fechaenvio
    FROM cuotas WHERE fechaenvio = dia ORDER BY id
$$;

CREATE FUNCTION spCargarMensajes(dia date)
RETURNS TABLE (TELEFONO varchar, MENSAJE text)
LANGUAGE sql AS $$
    SELECT telefono, mensaje FROM cargamensajes WHERE fecha = dia ORDER BY id
$$;
