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
    priority    integer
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
