#!/usr/bin/python3
"""Stand-in for the vendor's mail host (smtp.hostinger.com, port 587), which no run here can reach.

A small SMTP server on Debian's python3-aiosmtpd, on 127.0.0.1 port 587: it requires STARTTLS, with a
TLS floor lowered to what Mono's SmtpClient offers, and a login; it accepts AUTH only for the user and
password it was started with (any other gets 535) and writes each message it accepts as a .eml file
into the folder named on its command line.

    /usr/bin/python3 stubs/smtp_server.py --cert cert.pem --key key.pem --user U --password P FOLDER
"""
import argparse
import os
import ssl
import threading
import uuid

from aiosmtpd.controller import Controller
from aiosmtpd.smtp import AuthResult, LoginPassword

parser = argparse.ArgumentParser()
for option in ('--cert', '--key', '--user', '--password'):
    parser.add_argument(option, required=True)
parser.add_argument('folder')
args = parser.parse_args()
os.makedirs(args.folder, exist_ok=True)

context = ssl.SSLContext(ssl.PROTOCOL_TLS_SERVER)
context.minimum_version = ssl.TLSVersion.TLSv1
context.set_ciphers('DEFAULT:@SECLEVEL=0')
context.load_cert_chain(args.cert, args.key)


def authenticate(server, session, envelope, mechanism, auth_data):
    return AuthResult(success=isinstance(auth_data, LoginPassword)
                      and auth_data.login.decode() == args.user
                      and auth_data.password.decode() == args.password, handled=False)


class Handler:
    async def handle_DATA(self, server, session, envelope):
        path = os.path.join(args.folder, uuid.uuid4().hex)
        with open(path + '.tmp', 'wb') as message:
            message.write(envelope.original_content)
        os.rename(path + '.tmp', path + '.eml')
        return '250 Message accepted'


controller = Controller(Handler(), hostname='127.0.0.1', port=587, tls_context=context,
                        require_starttls=True, authenticator=authenticate, auth_required=True)
controller.start()
print('listening on 127.0.0.1:587', flush=True)
threading.Event().wait()
