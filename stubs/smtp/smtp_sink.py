#!/usr/bin/env python3
"""Stand-in for the mail servers of the EmailSetups rows: an SMTP server on 127.0.0.1 that takes
every message and writes it, as sent, to a .eml file in the output folder (one file a message,
named by time and sequence), with the envelope sender and recipients in X-Envelope headers.

    python3 smtp_sink.py [--port 2525] [--out DIR]
"""
import argparse
import datetime
import itertools
import os
import socketserver

COUNTER = itertools.count(1)


class Handler(socketserver.StreamRequestHandler):
    out_dir = None

    def reply(self, line):
        self.wfile.write((line + '\r\n').encode())

    def handle(self):
        self.reply('220 localhost SMTP stand-in ready')
        sender, recipients = None, []
        while True:
            raw = self.rfile.readline()
            if not raw:
                return
            line = raw.decode('utf-8', 'replace').rstrip('\r\n')
            verb = line.split(' ', 1)[0].upper()
            if verb == 'EHLO':
                self.reply('250-localhost')
                self.reply('250-8BITMIME')
                self.reply('250 SIZE 52428800')
            elif verb == 'HELO':
                self.reply('250 localhost')
            elif verb == 'MAIL':
                sender, recipients = line.split(':', 1)[1].strip(), []
                self.reply('250 OK')
            elif verb == 'RCPT':
                recipients.append(line.split(':', 1)[1].strip())
                self.reply('250 OK')
            elif verb == 'DATA':
                if not recipients:
                    self.reply('503 No recipients')
                    continue
                self.reply('354 End data with <CR><LF>.<CR><LF>')
                data = bytearray()
                while True:
                    chunk = self.rfile.readline()
                    if not chunk or chunk in (b'.\r\n', b'.\n'):
                        break
                    data += chunk[1:] if chunk.startswith(b'..') else chunk
                self.save(sender, recipients, bytes(data))
                self.reply('250 OK message accepted')
            elif verb in ('RSET', 'NOOP'):
                if verb == 'RSET':
                    sender, recipients = None, []
                self.reply('250 OK')
            elif verb == 'QUIT':
                self.reply('221 Bye')
                return
            else:
                self.reply('502 Command not implemented')

    def save(self, sender, recipients, data):
        os.makedirs(self.out_dir, exist_ok=True)
        name = '%s-%04d.eml' % (datetime.datetime.now().strftime('%Y%m%d-%H%M%S'), next(COUNTER))
        header = 'X-Envelope-From: %s\r\nX-Envelope-To: %s\r\n' % (sender, ', '.join(recipients))
        with open(os.path.join(self.out_dir, name), 'wb') as f:
            f.write(header.encode() + data)


class Server(socketserver.ThreadingMixIn, socketserver.TCPServer):
    allow_reuse_address = True
    daemon_threads = True


def main():
    parser = argparse.ArgumentParser(description=__doc__.split('\n')[0])
    parser.add_argument('--host', default='127.0.0.1')
    parser.add_argument('--port', type=int, default=2525)
    parser.add_argument('--out', default=os.path.join(os.path.dirname(os.path.abspath(__file__)), 'mail'))
    args = parser.parse_args()
    Handler.out_dir = args.out
    with Server((args.host, args.port), Handler) as server:
        print('SMTP stand-in on %s:%d, messages in %s' % (args.host, args.port, args.out), flush=True)
        server.serve_forever()


if __name__ == '__main__':
    main()
