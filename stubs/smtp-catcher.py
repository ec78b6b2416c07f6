#!/usr/bin/python3
# Stand-in for the school's SMTP server (POSTA_GONDER2): Debian's aiosmtpd on localhost with STARTTLS and any
# AUTH LOGIN. Keeps each message as DIR/<n>.eml, headed by X-Auth-Login, X-Mail-From and X-Rcpt-To lines.
# Usage: smtp-catcher.py PORT CERT KEY DIR
import ssl, sys, os, threading, itertools
from aiosmtpd.controller import Controller
from aiosmtpd.smtp import AuthResult

port, cert, key, folder = int(sys.argv[1]), sys.argv[2], sys.argv[3], sys.argv[4]
os.makedirs(folder, exist_ok=True)
count = itertools.count(max([int(n[:-4]) for n in os.listdir(folder) if n[:-4].isdigit()], default=0) + 1)


def accept_any(server, session, envelope, mechanism, auth_data):
    return AuthResult(success=True, auth_data=auth_data)


class Keep:
    async def handle_DATA(self, server, session, envelope):
        login = getattr(session.auth_data, "login", b"") or b""
        head = "X-Auth-Login: %s\r\nX-Mail-From: %s\r\nX-Rcpt-To: %s\r\n" % (
            login.decode(), envelope.mail_from, ", ".join(envelope.rcpt_tos))
        with open(os.path.join(folder, "%d.eml" % next(count)), "wb") as f:
            f.write(head.encode() + envelope.original_content)
        return "250 OK"


tls = ssl.create_default_context(ssl.Purpose.CLIENT_AUTH)
tls.load_cert_chain(cert, key)
tls.set_ciphers("DEFAULT:@SECLEVEL=0")  # Mono's TLS client offers no signature algorithm the default level takes
Controller(Keep(), hostname="localhost", port=port, tls_context=tls, require_starttls=True,
           authenticator=accept_any, auth_require_tls=True).start()
threading.Event().wait()
