#!/usr/bin/python3
"""Local SMTP server for tries and tests of the server's mail (Debian's python3-aiosmtpd).

Serves on 127.0.0.1 with STARTTLS, with the certificate that tests/smtp-cert.sh made and had Mono
trust, takes any user and password, and keeps each mail as a file in a Maildir.
Usage: smtp-server.py [port (8025)] [maildir (/tmp/smsengine-mail)]
"""
import os, ssl, sys, time
from aiosmtpd.controller import Controller
from aiosmtpd.handlers import Mailbox
from aiosmtpd.smtp import AuthResult

port = int(sys.argv[1]) if len(sys.argv) > 1 else 8025
maildir = sys.argv[2] if len(sys.argv) > 2 else '/tmp/smsengine-mail'
certs = os.environ.get('SMTP_CERT_DIR', '/tmp/smsengine-smtp')
context = ssl.SSLContext(ssl.PROTOCOL_TLS_SERVER)
context.load_cert_chain(os.path.join(certs, 'cert.pem'), os.path.join(certs, 'key.pem'))
# Mono's TLS client is served only at OpenSSL's security level 0.
context.set_ciphers('DEFAULT:@SECLEVEL=0')
controller = Controller(Mailbox(maildir), hostname='127.0.0.1', port=port, tls_context=context,
                        require_starttls=True, authenticator=lambda *args: AuthResult(success=True))
controller.start()
print(f'SMTP on 127.0.0.1:{port}, mail kept in {maildir}/new', flush=True)
while True:
    time.sleep(3600)
