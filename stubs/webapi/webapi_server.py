#!/usr/bin/env python3
"""Stand-in for the web services the program calls: Twilio (text messages), SendGrid (mail),
Google Places (text search and details), ip-api.com (where this machine is) and the remote
support download. /etc/hosts points their host names at 127.0.0.1; HTTPS is served on 443 with a
certificate of a local CA that start.sh and test.sh make and trust, plain HTTP on 80.

Every request is recorded, one JSON object a line, in the record file, so a run can read what
each service was sent. Answers are made from what was sent and from places.json / ip.json (the
stand-in's small data files); the TeamViewer download is the file of that name in --files (the
build of stubs/teamviewer).

    python3 webapi_server.py --cert CERT --key KEY [--record FILE] [--files DIR]
"""
import argparse
import datetime
import json
import os
import ssl
import threading
import urllib.parse
import uuid
from http.server import BaseHTTPRequestHandler, ThreadingHTTPServer

HERE = os.path.dirname(os.path.abspath(__file__))


def load(name):
    with open(os.path.join(HERE, name), encoding='utf-8') as f:
        return json.load(f)


class Handler(BaseHTTPRequestHandler):
    record_file = None
    files_dir = os.path.join(HERE, 'files')
    lock = threading.Lock()

    def log_message(self, fmt, *args):
        pass

    def do_GET(self):
        self.handle_request('GET')

    def do_POST(self):
        self.handle_request('POST')

    def handle_request(self, method):
        host = (self.headers.get('Host') or '').split(':')[0].lower()
        url = urllib.parse.urlsplit(self.path)
        query = dict(urllib.parse.parse_qsl(url.query))
        length = int(self.headers.get('Content-Length') or 0)
        raw = self.rfile.read(length) if length else b''
        kind = self.headers.get('Content-Type', '')
        if 'application/x-www-form-urlencoded' in kind:
            body = dict(urllib.parse.parse_qsl(raw.decode('utf-8'), keep_blank_values=True))
        elif 'json' in kind and raw:
            body = json.loads(raw.decode('utf-8'))
        else:
            body = raw.decode('utf-8', 'replace')
        self.record({'time': datetime.datetime.now().isoformat(), 'host': host, 'method': method,
                     'path': url.path, 'query': query, 'body': body})
        route = {
            'api.twilio.com': self.twilio, 'api.sendgrid.com': self.sendgrid, 'maps.googleapis.com': self.places,
            'ip-api.com': self.ip_api, 'support.example': self.download,
        }.get(host)
        if route is None:
            return self.reply(404, {'error': 'no stand-in for host %s' % host})
        route(method, url.path, query, body)

    def record(self, entry):
        with self.lock, open(self.record_file, 'a', encoding='utf-8') as f:
            f.write(json.dumps(entry) + '\n')

    def reply(self, status, payload, content_type='application/json'):
        data = payload if isinstance(payload, bytes) else json.dumps(payload).encode('utf-8')
        self.send_response(status)
        self.send_header('Content-Type', content_type)
        self.send_header('Content-Length', str(len(data)))
        self.end_headers()
        self.wfile.write(data)

    def twilio(self, method, path, query, body):
        parts = path.strip('/').split('/')
        if method != 'POST' or len(parts) != 4 or parts[1] != 'Accounts' or parts[3] != 'Messages.json':
            return self.reply(404, {'code': 20404, 'message': 'The requested resource was not found', 'status': 404})
        if not body.get('To') or not (body.get('From') or body.get('MessagingServiceSid')):
            return self.reply(400, {'code': 21604, 'message': "A 'To' and a 'From' phone number are required.", 'status': 400})
        now = datetime.datetime.utcnow().strftime('%a, %d %b %Y %H:%M:%S +0000')
        self.reply(201, {'sid': 'SM' + uuid.uuid4().hex, 'account_sid': parts[2], 'to': body.get('To'), 'from': body.get('From'),
                         'body': body.get('Body'), 'status': 'queued', 'num_segments': '1', 'num_media': str(len([k for k in body if k.startswith('MediaUrl')])),
                         'direction': 'outbound-api', 'api_version': '2010-04-01', 'date_created': now, 'date_updated': now,
                         'uri': path})

    def sendgrid(self, method, path, query, body):
        if method == 'POST' and path == '/v3/mail/send':
            return self.reply(202, b'', 'text/plain')
        self.reply(404, {'errors': [{'message': 'not found'}]})

    def places(self, method, path, query, body):
        places = load('places.json')
        if path.endswith('/textsearch/json'):
            words = [w for w in query.get('query', '').lower().replace(',', ' ').split() if w]
            found = [p for p in places if words and all(w in (p['name'] + ' ' + p['formatted_address']).lower() for w in words)]
            return self.reply(200, {'status': 'OK' if found else 'ZERO_RESULTS',
                                    'results': [{k: v for k, v in p.items() if k != 'formatted_phone_number'} for p in found]})
        if path.endswith('/details/json'):
            match = [p for p in places if p['place_id'] == query.get('place_id')]
            if not match:
                return self.reply(200, {'status': 'NOT_FOUND'})
            return self.reply(200, {'status': 'OK', 'result': {'formatted_phone_number': match[0].get('formatted_phone_number')}})
        self.reply(200, {'status': 'INVALID_REQUEST'})

    def ip_api(self, method, path, query, body):
        where = load('ip.json').get(self.client_address[0])
        if where is None:
            return self.reply(200, {'status': 'fail', 'message': 'reserved range', 'query': self.client_address[0]})
        self.reply(200, dict(where, status='success', query=self.client_address[0]))

    def download(self, method, path, query, body):
        target = os.path.normpath(os.path.join(self.files_dir, os.path.basename(path)))
        if not os.path.isfile(target):
            return self.reply(404, b'not found', 'text/plain')
        with open(target, 'rb') as f:
            self.reply(200, f.read(), 'application/octet-stream')


def serve(server):
    threading.Thread(target=server.serve_forever, daemon=True).start()


def main():
    parser = argparse.ArgumentParser(description=__doc__.split('\n')[0])
    parser.add_argument('--cert', required=True)
    parser.add_argument('--key', required=True)
    parser.add_argument('--record', default=os.path.join(HERE, 'requests.jsonl'))
    parser.add_argument('--files', default=Handler.files_dir)
    parser.add_argument('--https-port', type=int, default=443)
    parser.add_argument('--http-port', type=int, default=80)
    args = parser.parse_args()
    Handler.record_file = args.record
    Handler.files_dir = args.files
    secure = ThreadingHTTPServer(('127.0.0.1', args.https_port), Handler)
    context = ssl.SSLContext(ssl.PROTOCOL_TLS_SERVER)
    context.load_cert_chain(args.cert, args.key)
    secure.socket = context.wrap_socket(secure.socket, server_side=True)
    plain = ThreadingHTTPServer(('127.0.0.1', args.http_port), Handler)
    serve(plain)
    print('Web API stand-in on 127.0.0.1:%d (https) and :%d (http), requests in %s' % (args.https_port, args.http_port, args.record), flush=True)
    secure.serve_forever()


if __name__ == '__main__':
    main()
