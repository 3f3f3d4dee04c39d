#!/bin/sh
# Makes the certificate of the local SMTP server (Debian's python3-aiosmtpd) that the server's
# mail is tried and tested against, and has the system and Mono trust it (run as root).
# The files: ${SMTP_CERT_DIR:-/tmp/smsengine-smtp}/cert.pem and key.pem.
set -e
dir="${SMTP_CERT_DIR:-/tmp/smsengine-smtp}"
mkdir -p "$dir"
if [ ! -f "$dir/cert.pem" ]; then
    openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj /CN=localhost \
        -addext "subjectAltName=DNS:localhost,IP:127.0.0.1" -keyout "$dir/key.pem" -out "$dir/cert.pem" 2>/dev/null
fi
cp "$dir/cert.pem" /usr/local/share/ca-certificates/smsengine-smtp.crt
update-ca-certificates >/dev/null 2>&1
cert-sync --quiet /etc/ssl/certs/ca-certificates.crt
