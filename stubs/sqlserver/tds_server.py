#!/usr/bin/env python3
"""Stand-in for the program's SQL Server (sqlhost.example,1433): a small TDS 7.4 server that
System.Data.SqlClient connects to unchanged, storing each database (obroRaDB, obroRaDBTest) in a
SQLite file. It answers pre-login (no encryption), login, SQL batches and RPC calls
(sp_executesql with typed parameters, and stored procedures), with result sets, row counts and
errors. The T-SQL is rewritten for SQLite by sqlite_engine.py.

    python3 tds_server.py [--port 1433] [--data DIR] [--reset]

A new data folder gets ProductionReport/db (schema, reference rows, procedures) and this
folder's env.sql (the rows of this machine's environment) in both databases.
"""
import argparse
import datetime
import decimal
import glob
import os
import re
import socketserver
import struct
import sys
import threading
import uuid

sys.path.insert(0, os.path.dirname(os.path.abspath(__file__)))
import sqlite_engine as engine  # noqa: E402

HERE = os.path.dirname(os.path.abspath(__file__))
DB_DIR = os.path.join(HERE, '..', '..', 'ProductionReport', 'db')
DATABASES = ['obroRaDB', 'obroRaDBTest']
PROCEDURES = {}
NAMED_TYPES = {}

# Packet types
SQL_BATCH, PRE_TDS7_LOGIN, RPC, TABULAR, ATTENTION, BULK, TM_REQ, LOGIN7, SSPI, PRELOGIN = 1, 2, 3, 4, 6, 7, 14, 16, 17, 18
# Tokens
COLMETADATA, ROW, DONE, DONEPROC, DONEINPROC, ERROR, INFO, LOGINACK, ENVCHANGE, RETURNSTATUS = \
    0x81, 0xD1, 0xFD, 0xFE, 0xFF, 0xAA, 0xAB, 0xAD, 0xE3, 0x79
DONE_MORE, DONE_ERROR, DONE_COUNT, DONE_ATTN = 0x1, 0x2, 0x10, 0x20
COLLATION = bytes([0x09, 0x04, 0xD0, 0x00, 0x34])  # Latin1_General_CI_AS
EPOCH_1900 = datetime.datetime(1900, 1, 1)
DATE_0001 = datetime.date(1, 1, 1)


def us_varchar(text):
    data = text.encode('utf-16-le')
    return struct.pack('<H', len(data) // 2) + data


def b_varchar(text):
    data = text.encode('utf-16-le')
    return struct.pack('<B', len(data) // 2) + data


# ---------------------------------------------------------------------------------------------
# Result column types

def sql_type(decltype, values):
    """The SQL Server type sent for a column: from its declared type in the schema, else from the
    values it holds."""
    base = re.match(r'\s*(\w+)', decltype or '')
    name = base.group(1).upper() if base else ''
    if name in ('TINYINT', 'SMALLINT', 'INT', 'INTEGER', 'BIGINT', 'BIT', 'FLOAT', 'REAL', 'MONEY', 'SMALLMONEY',
                'DATE', 'DATETIME', 'SMALLDATETIME', 'DATETIME2', 'VARBINARY', 'BINARY', 'IMAGE'):
        return {'INTEGER': 'INT', 'SMALLMONEY': 'MONEY', 'SMALLDATETIME': 'DATETIME', 'DATETIME2': 'DATETIME',
                'BINARY': 'VARBINARY', 'IMAGE': 'VARBINARY'}.get(name, name)
    if name in ('DECIMAL', 'NUMERIC'):
        scale = re.search(r',\s*(\d+)', decltype)
        return ('DECIMAL', int(scale.group(1)) if scale else 0)
    if name:
        return 'NVARCHAR'
    seen = [v for v in values if v is not None]
    if not seen:
        return 'NVARCHAR'
    if all(isinstance(v, int) for v in seen):
        return 'INT' if all(-2 ** 31 <= v < 2 ** 31 for v in seen) else 'BIGINT'
    if all(isinstance(v, (int, float)) for v in seen):
        return 'FLOAT'
    if all(isinstance(v, bytes) for v in seen):
        return 'VARBINARY'
    return 'NVARCHAR'


INT_SIZES = {'TINYINT': 1, 'SMALLINT': 2, 'INT': 4, 'BIGINT': 8}


def type_info(kind):
    if kind in INT_SIZES:
        return bytes([0x26, INT_SIZES[kind]])
    if kind == 'BIT':
        return bytes([0x68, 1])
    if kind == 'FLOAT':
        return bytes([0x6D, 8])
    if kind == 'REAL':
        return bytes([0x6D, 4])
    if kind == 'MONEY':
        return bytes([0x6E, 8])
    if kind == 'DATE':
        return bytes([0x28])
    if kind == 'DATETIME':
        return bytes([0x6F, 8])
    if kind == 'VARBINARY':
        return bytes([0xA5]) + struct.pack('<H', 0xFFFF)
    if isinstance(kind, tuple):
        return bytes([0x6A, 17, 38, kind[1]])
    return bytes([0xE7]) + struct.pack('<H', 0xFFFF) + COLLATION


def to_number(value):
    if isinstance(value, (int, float)):
        return value
    if isinstance(value, str):
        text = value.strip()
        if text.lower() in ('true', 'false'):
            return 1 if text.lower() == 'true' else 0
        try:
            return float(text) if re.search(r'[.eE]', text) else int(text)
        except ValueError:
            return None
    return None


def to_datetime(value):
    if isinstance(value, (int, float)):
        return None
    text = str(value).strip()
    for fmt in ('%Y-%m-%d %H:%M:%S.%f', '%Y-%m-%d %H:%M:%S', '%Y-%m-%dT%H:%M:%S', '%Y-%m-%d %H:%M', '%Y-%m-%d'):
        try:
            return datetime.datetime.strptime(text[:26], fmt)
        except ValueError:
            pass
    iso = engine.iso_date(text)
    return to_datetime(iso) if iso else None


def plp(data):
    if data is None:
        return struct.pack('<Q', 0xFFFFFFFFFFFFFFFF)
    out = struct.pack('<Q', len(data))
    if data:
        out += struct.pack('<I', len(data)) + data
    return out + struct.pack('<I', 0)


def encode_value(kind, value):
    if value is None:
        if kind in ('NVARCHAR', 'VARBINARY'):
            return plp(None)
        return b'\x00'
    if kind in INT_SIZES or kind == 'BIT':
        number = to_number(value)
        if number is None:
            return b'\x00'
        number = int(number)
        if kind == 'BIT':
            return b'\x01' + bytes([1 if number else 0])
        size = INT_SIZES[kind]
        fmt = {1: '<B', 2: '<h', 4: '<i', 8: '<q'}[size]
        try:
            return bytes([size]) + struct.pack(fmt, number)
        except struct.error:
            return b'\x00'
    if kind in ('FLOAT', 'REAL'):
        number = to_number(value)
        if number is None:
            return b'\x00'
        return (b'\x08' + struct.pack('<d', float(number))) if kind == 'FLOAT' else (b'\x04' + struct.pack('<f', float(number)))
    if kind == 'MONEY':
        number = to_number(value)
        if number is None:
            return b'\x00'
        units = int(round(decimal.Decimal(str(number)) * 10000))
        return b'\x08' + struct.pack('<iI', units >> 32, units & 0xFFFFFFFF)
    if isinstance(kind, tuple):
        number = to_number(value)
        if number is None:
            return b'\x00'
        units = int(round(decimal.Decimal(str(number)) * (10 ** kind[1])))
        return bytes([17, 1 if units >= 0 else 0]) + abs(units).to_bytes(16, 'little')
    if kind == 'DATE':
        moment = to_datetime(value)
        if moment is None:
            return b'\x00'
        return b'\x03' + (moment.date() - DATE_0001).days.to_bytes(3, 'little')
    if kind == 'DATETIME':
        moment = to_datetime(value)
        if moment is None:
            return b'\x00'
        delta = moment - EPOCH_1900
        midnight = datetime.datetime.combine(moment.date(), datetime.time())
        ticks = int(round((moment - midnight).total_seconds() * 300))
        return b'\x08' + struct.pack('<iI', delta.days, ticks)
    if kind == 'VARBINARY':
        return plp(value if isinstance(value, bytes) else str(value).encode('utf-8'))
    if isinstance(value, float) and value.is_integer():
        value = int(value)
    return plp(str(value).encode('utf-16-le'))


def result_tokens(result, named_types):
    columns = result.columns
    # A column with no declared type (an expression such as COALESCE(P.ShopID, U.ShopID) AS
    # ShopID) takes the type its name has in the schema, as SQL Server's expression would.
    kinds = [sql_type(decl or named_types.get(name.lower()), [row[i] for row in result.rows]) for i, (name, decl) in enumerate(columns)]
    out = bytearray([COLMETADATA]) + struct.pack('<H', len(columns))
    for (name, _), kind in zip(columns, kinds):
        out += struct.pack('<IH', 0, 0x0009) + type_info(kind) + b_varchar(name)  # nullable, updatable unknown
    for row in result.rows:
        out.append(ROW)
        for kind, value in zip(kinds, row):
            out += encode_value(kind, value)
    return bytes(out)


def done(token, status, cmd, count):
    return bytes([token]) + struct.pack('<HHQ', status, cmd, count)


def error_token(message, number=50000, severity=16):
    body = struct.pack('<iBB', number, 1, severity) + us_varchar(message) + b_varchar('sqlhost') + b_varchar('') + struct.pack('<i', 1)
    return bytes([ERROR]) + struct.pack('<H', len(body)) + body


def envchange(kind, new, old=''):
    if kind == 7:
        body = bytes([7, len(new)]) + new + bytes([0])
    else:
        body = bytes([kind]) + b_varchar(new) + b_varchar(old)
    return bytes([ENVCHANGE]) + struct.pack('<H', len(body)) + body


# ---------------------------------------------------------------------------------------------
# Incoming RPC parameters

def read_type_info(buf, pos):
    kind = buf[pos]
    pos += 1
    info = {'type': kind}
    if kind in (0x26, 0x68, 0x6D, 0x6E, 0x6F, 0x24, 0x7F, 0x38, 0x34, 0x30, 0x3E, 0x3B, 0x3C, 0x3A, 0x32):
        if kind in (0x26, 0x68, 0x6D, 0x6E, 0x6F, 0x24):
            info['size'] = buf[pos]
            pos += 1
        else:
            info['fixed'] = {0x7F: 8, 0x38: 4, 0x34: 2, 0x30: 1, 0x3E: 8, 0x3B: 4, 0x3C: 8, 0x3A: 4, 0x32: 1}[kind]
    elif kind in (0x6A, 0x6C):
        info['size'], info['precision'], info['scale'] = buf[pos], buf[pos + 1], buf[pos + 2]
        pos += 3
    elif kind == 0x28:
        pass
    elif kind in (0x29, 0x2A, 0x2B):
        info['scale'] = buf[pos]
        pos += 1
    elif kind in (0xE7, 0xA7, 0xEF, 0xAF):
        info['size'] = struct.unpack_from('<H', buf, pos)[0]
        pos += 2 + 5
    elif kind in (0xA5, 0xAD):
        info['size'] = struct.unpack_from('<H', buf, pos)[0]
        pos += 2
    elif kind in (0x63, 0x23, 0x22):
        info['size'] = struct.unpack_from('<I', buf, pos)[0]
        pos += 4
        if kind != 0x22:
            pos += 5
    else:
        raise engine.SqlError('Parameter type 0x%02X is not supported by this server.' % kind)
    return info, pos


def read_plp(buf, pos):
    total = struct.unpack_from('<Q', buf, pos)[0]
    pos += 8
    if total == 0xFFFFFFFFFFFFFFFF:
        return None, pos
    data = bytearray()
    while True:
        n = struct.unpack_from('<I', buf, pos)[0]
        pos += 4
        if n == 0:
            return bytes(data), pos
        data += buf[pos:pos + n]
        pos += n


def read_value(info, buf, pos):
    kind = info['type']
    if 'fixed' in info:
        raw, pos = buf[pos:pos + info['fixed']], pos + info['fixed']
        return decode_fixed(kind, raw), pos
    if kind in (0xE7, 0xA7, 0xEF, 0xAF, 0xA5, 0xAD):
        if info['size'] == 0xFFFF:
            raw, pos = read_plp(buf, pos)
        else:
            n = struct.unpack_from('<H', buf, pos)[0]
            pos += 2
            raw, pos = (None, pos) if n == 0xFFFF else (buf[pos:pos + n], pos + n)
        if raw is None:
            return None, pos
        if kind in (0xA5, 0xAD):
            return bytes(raw), pos
        return raw.decode('utf-16-le') if kind in (0xE7, 0xEF) else raw.decode('latin-1'), pos
    if kind in (0x63, 0x23, 0x22):
        # In an RPC call these come as a 4-byte length (0xFFFFFFFF for NULL) and the data.
        size = struct.unpack_from('<I', buf, pos)[0]
        pos += 4
        if size == 0xFFFFFFFF:
            return None, pos
        raw = buf[pos:pos + size]
        pos += size
        return (raw.decode('utf-16-le') if kind == 0x63 else raw.decode('latin-1') if kind == 0x23 else bytes(raw)), pos
    n = buf[pos]
    pos += 1
    if n == 0:
        return None, pos
    raw = buf[pos:pos + n]
    pos += n
    if kind == 0x26:
        return int.from_bytes(raw, 'little', signed=True), pos
    if kind == 0x68:
        return int(raw[0] != 0), pos
    if kind == 0x6D:
        return struct.unpack('<d' if n == 8 else '<f', raw)[0], pos
    if kind == 0x6E:
        if n == 4:
            return struct.unpack('<i', raw)[0] / 10000.0, pos
        high, low = struct.unpack('<iI', raw)
        return ((high << 32) | low) / 10000.0, pos
    if kind in (0x6A, 0x6C):
        units = int.from_bytes(raw[1:], 'little')
        value = decimal.Decimal(units).scaleb(-info['scale'])
        return float(value if raw[0] else -value), pos
    if kind == 0x6F:
        if n == 4:
            days, minutes = struct.unpack('<HH', raw)
            return EPOCH_1900 + datetime.timedelta(days=days, minutes=minutes), pos
        days, ticks = struct.unpack('<iI', raw)
        return EPOCH_1900 + datetime.timedelta(days=days, milliseconds=ticks * 10 / 3), pos
    if kind == 0x28:
        return DATE_0001 + datetime.timedelta(days=int.from_bytes(raw, 'little')), pos
    if kind in (0x29, 0x2A, 0x2B):
        tlen = n - 3 - (2 if kind == 0x2B else 0)
        units = int.from_bytes(raw[:tlen], 'little')
        days = int.from_bytes(raw[tlen:tlen + 3], 'little')
        moment = datetime.datetime.combine(DATE_0001 + datetime.timedelta(days=days), datetime.time())
        moment += datetime.timedelta(microseconds=units * 10 ** (6 - info['scale']) if info['scale'] <= 6 else units // 10 ** (info['scale'] - 6))
        return (moment if kind != 0x29 else moment.time()), pos
    if kind == 0x24:
        return str(uuid.UUID(bytes_le=bytes(raw))), pos
    return bytes(raw), pos


def decode_fixed(kind, raw):
    if kind in (0x38, 0x34, 0x30, 0x7F):
        return int.from_bytes(raw, 'little', signed=kind != 0x30)
    if kind == 0x32:
        return int(raw[0] != 0)
    if kind == 0x3E:
        return struct.unpack('<d', raw)[0]
    if kind == 0x3B:
        return struct.unpack('<f', raw)[0]
    if kind == 0x3D:
        days, ticks = struct.unpack('<iI', raw)
        return EPOCH_1900 + datetime.timedelta(days=days, milliseconds=ticks * 10 / 3)
    return bytes(raw)


# ---------------------------------------------------------------------------------------------
# Sessions

class Session:
    def __init__(self, data_dir, database):
        self.db = engine.Database(data_dir, DATABASES, database)
        self.last_insert_table = None

    def run_batch(self, sql, params, in_proc=False):
        """Token stream for a batch: one result set or count per statement, errors as errors."""
        out = bytearray()
        token = DONEINPROC if in_proc else DONE
        try:
            statements, self.last_insert_table = engine.rewrite(sql, DATABASES, self.db.current, self.last_insert_table)
        except engine.SqlError as ex:
            return error_token(str(ex)) + done(token, DONE_ERROR, 0, 0), True
        for statement in statements:
            try:
                use = re.match(r'^\s*USE\s+\[?(\w+)\]?\s*$', statement, re.I)
                if use:
                    self.db.use(use.group(1))
                    out += envchange(1, self.db.current) + done(token, DONE_MORE, 0, 0)
                    continue
                execute = re.match(r'^\s*EXEC(?:UTE)?\s+(?:\[?dbo\]?\.)?\[?(\w+)\]?\s*(.*)$', statement, re.I | re.S)
                if execute:
                    args = dict((k, convert_literal(v)) for k, v in re.findall(r'@(\w+)\s*=\s*(' + engine._STRING + r'|[^,\s]+)', execute.group(2)))
                    out += self.run_procedure(execute.group(1), args, in_proc=True)
                    continue
                for result in self.db.execute(statement, params):
                    if result.kind == 'SELECT':
                        out += result_tokens(result, self.named_types()) + done(token, DONE_MORE | DONE_COUNT, 0xC1, result.count)
                    else:
                        cmd = {'INSERT': 0xC3, 'DELETE': 0xC4, 'UPDATE': 0xC5}.get(statement.split(None, 1)[0].upper(), 0)
                        out += done(token, DONE_MORE | DONE_COUNT, cmd, result.count)
            except engine.SqlError as ex:
                out += error_token(str(ex)) + done(token, DONE_ERROR, 0, 0)
                return bytes(out), True
        if out:
            at = len(out) - 12  # status of the last DONE token
            out[at:at + 2] = struct.pack('<H', struct.unpack_from('<H', out, at)[0] & ~DONE_MORE)
        else:
            out += done(token, 0, 0, 0)
        return bytes(out), False

    def named_types(self):
        """Column name -> declared type over the current database's tables, for names that have
        one type wherever they stand."""
        key = self.db.current
        if key not in NAMED_TYPES:
            found = {}
            tables = self.db.run_plain("SELECT name FROM main.sqlite_master WHERE type = 'table'")[0].rows
            for (table,) in tables:
                for row in self.db.run_plain("SELECT name, type FROM pragma_table_info('%s')" % table.replace("'", "''"))[0].rows:
                    found.setdefault(row[0].lower(), set()).add(re.sub(r'\(.*', '', row[1]).upper())
            NAMED_TYPES[key] = {name: kinds.pop() for name, kinds in found.items() if len(kinds) == 1}
        return NAMED_TYPES[key]

    def run_procedure(self, name, args, in_proc=False):
        text = PROCEDURES.get(name.lower())
        if text is None:
            return error_token("Could not find stored procedure '%s'." % name, 2812) + done(DONEINPROC, DONE_ERROR, 0, 0)
        tokens, _ = self.run_batch(text, args, in_proc=True)
        return tokens


def convert_literal(text):
    if text.startswith("'"):
        return text[1:-1].replace("''", "'")
    number = to_number(text)
    return text if number is None else number


class Handler(socketserver.BaseRequestHandler):
    data_dir = None

    def setup(self):
        self.session = None
        self.packet_size = 4096

    def read_message(self):
        data, kind = bytearray(), None
        while True:
            header = self.recv_exact(8)
            if header is None:
                return None, None
            kind, status, length = header[0], header[1], struct.unpack('>H', header[2:4])[0]
            body = self.recv_exact(length - 8)
            if body is None:
                return None, None
            data += body
            if status & 0x01:
                return kind, bytes(data)

    def recv_exact(self, n):
        data = bytearray()
        while len(data) < n:
            chunk = self.request.recv(n - len(data))
            if not chunk:
                return None
            data += chunk
        return bytes(data)

    def send(self, kind, payload):
        size = max(512, self.packet_size) - 8
        chunks = [payload[i:i + size] for i in range(0, len(payload), size)] or [b'']
        for i, chunk in enumerate(chunks):
            status = 0x01 if i == len(chunks) - 1 else 0x00
            self.request.sendall(struct.pack('>BBHHBB', kind, status, len(chunk) + 8, 0, (i + 1) % 256, 0) + chunk)

    def handle(self):
        try:
            while True:
                kind, data = self.read_message()
                if kind is None:
                    return
                if kind == PRELOGIN:
                    self.send(TABULAR, self.prelogin())
                elif kind == LOGIN7:
                    self.send(TABULAR, self.login(data))
                elif kind == SQL_BATCH:
                    sql = data[self.headers_length(data):].decode('utf-16-le')
                    tokens, _ = self.session.run_batch(sql, {})
                    self.send(TABULAR, tokens)
                elif kind == RPC:
                    self.send(TABULAR, self.rpc(data))
                elif kind == ATTENTION:
                    self.send(TABULAR, done(DONE, DONE_ATTN, 0, 0))
                elif kind == TM_REQ:
                    self.send(TABULAR, done(DONE, 0, 0, 0))
                else:
                    self.send(TABULAR, error_token('Unsupported request type %d' % kind) + done(DONE, DONE_ERROR, 0, 0))
        except (ConnectionError, OSError):
            return
        finally:
            if self.session:
                self.session.db.close()

    @staticmethod
    def headers_length(data):
        total = struct.unpack_from('<I', data, 0)[0]
        return total if 4 <= total <= len(data) else 0

    @staticmethod
    def prelogin():
        options = [(0x00, bytes([15, 0, 0x07, 0xD0, 0, 0])), (0x01, bytes([2])), (0x02, bytes([0])),
                   (0x03, struct.pack('>I', threading.get_ident() & 0xFFFFFFFF)), (0x04, bytes([0]))]
        offset = 5 * len(options) + 1
        head, body = bytearray(), bytearray()
        for token, value in options:
            head += struct.pack('>BHH', token, offset + len(body), len(value))
            body += value
        return bytes(head) + b'\xff' + bytes(body)

    def login(self, data):
        def field(index):
            offset, length = struct.unpack_from('<HH', data, 36 + 4 * index)
            return data[offset:offset + 2 * length].decode('utf-16-le')
        self.packet_size = struct.unpack_from('<I', data, 8)[0] or 4096
        database = field(8) or DATABASES[0]
        try:
            self.session = Session(self.data_dir, database)
        except engine.SqlError as ex:
            return error_token('Cannot open database "%s" requested by the login. The login failed.' % database, 4060, 11) + \
                done(DONE, DONE_ERROR, 0, 0)
        prog = b_varchar('Microsoft SQL Server')
        ack = bytes([1]) + struct.pack('>I', 0x74000004) + prog + bytes([15, 0, 0x07, 0xD0])
        return (envchange(1, self.session.db.current, 'master') + envchange(7, COLLATION) + envchange(2, 'us_english') +
                envchange(4, str(self.packet_size), '4096') + bytes([LOGINACK]) + struct.pack('<H', len(ack)) + ack +
                done(DONE, 0, 0, 0))

    def rpc(self, data):
        pos = self.headers_length(data)
        out = bytearray()
        while pos < len(data):
            length = struct.unpack_from('<H', data, pos)[0]
            pos += 2
            if length == 0xFFFF:
                proc_id = struct.unpack_from('<H', data, pos)[0]
                pos += 2
                name = {10: 'sp_executesql'}.get(proc_id, str(proc_id))
            else:
                name = data[pos:pos + 2 * length].decode('utf-16-le')
                pos += 2 * length
            pos += 2  # option flags
            params, ordered = [], []
            while pos < len(data) and data[pos] not in (0x80, 0xFF, 0xFE):
                nlen = data[pos]
                pname = data[pos + 1:pos + 1 + 2 * nlen].decode('utf-16-le').lstrip('@')
                pos += 1 + 2 * nlen + 1  # name, status flags
                info, pos = read_type_info(data, pos)
                value, pos = read_value(info, data, pos)
                ordered.append(value)
                params.append((pname, value))
            if pos < len(data) and data[pos] in (0x80, 0xFF, 0xFE):
                pos += 1  # batch separator between RPCs
            if name.lower() in ('sp_executesql', 'dbo.sp_executesql'):
                sql = ordered[0] or ''
                args = dict(params[2:])
                tokens, failed = self.session.run_batch(sql, args, in_proc=True)
            else:
                tokens = self.session.run_procedure(name.split('.')[-1].strip('[]'), dict(params), in_proc=True)
                failed = False
            out += tokens + bytes([RETURNSTATUS]) + struct.pack('<i', 1 if failed else 0) + done(DONEPROC, DONE_ERROR if failed else 0, 0xE0, 0)
        return bytes(out)


class Server(socketserver.ThreadingMixIn, socketserver.TCPServer):
    allow_reuse_address = True
    daemon_threads = True


def load_procedures():
    for path in glob.glob(os.path.join(DB_DIR, 'procedures', '*.sql')):
        with open(path, encoding='utf-8') as f:
            PROCEDURES[os.path.splitext(os.path.basename(path))[0].lower()] = f.read()


def initialise(data_dir, reset):
    """Creates each missing database file from the schema, the reference rows and env.sql."""
    os.makedirs(data_dir, exist_ok=True)
    for name in DATABASES:
        path = os.path.join(data_dir, name + '.sqlite')
        if reset and os.path.exists(path):
            os.remove(path)
        if os.path.exists(path):
            continue
        db = engine.Database(data_dir, [name], name)
        try:
            for script in ('schema.sql', 'reference.sql'):
                run_script(db, os.path.join(DB_DIR, script))
            run_script(db, os.path.join(HERE, 'env.sql'))
        finally:
            db.close()


def run_script(db, path):
    with open(path, encoding='utf-8') as f:
        text = f.read()
    text = re.sub(r'--[^\n]*', '', text)
    for statement in [s for s in re.split(r';\s*\n', text) if s.strip()]:
        if re.match(r'\s*CREATE\s+TABLE', statement, re.I):
            for sql in engine.create_table_sql(statement):
                db.run_plain(sql)
        else:
            for sql in engine.rewrite(statement, DATABASES, db.current, None)[0]:
                db.run_plain(sql)


def main():
    parser = argparse.ArgumentParser(description=__doc__.split('\n')[0])
    parser.add_argument('--host', default='127.0.0.1')
    parser.add_argument('--port', type=int, default=1433)
    parser.add_argument('--data', default=os.path.join(HERE, 'data'))
    parser.add_argument('--reset', action='store_true', help='recreate the databases from the scripts')
    args = parser.parse_args()
    load_procedures()
    initialise(args.data, args.reset)
    Handler.data_dir = args.data
    with Server((args.host, args.port), Handler) as server:
        print('SQL Server stand-in on %s:%d, data in %s' % (args.host, args.port, args.data), flush=True)
        server.serve_forever()


if __name__ == '__main__':
    main()
