"""Stand-in for SQL Server's query engine (used by tds_server.py): runs the T-SQL the program sends
on SQLite, one file per database, after rewriting the T-SQL forms SQLite lacks.

SQLite is reached through its C library (ctypes) rather than Python's sqlite3 module, because the
module hides each result column's declared type, which decides the SQL Server type sent back.
"""
import ctypes
import ctypes.util
import datetime
import os
import re
import threading

_lib = ctypes.CDLL(ctypes.util.find_library('sqlite3') or 'libsqlite3.so.0')
_p = ctypes.c_void_p
for name, res, args in [
    ('sqlite3_open_v2', ctypes.c_int, [ctypes.c_char_p, ctypes.POINTER(_p), ctypes.c_int, ctypes.c_char_p]),
    ('sqlite3_close_v2', ctypes.c_int, [_p]),
    ('sqlite3_errmsg', ctypes.c_char_p, [_p]),
    ('sqlite3_busy_timeout', ctypes.c_int, [_p, ctypes.c_int]),
    ('sqlite3_prepare_v2', ctypes.c_int, [_p, ctypes.c_char_p, ctypes.c_int, ctypes.POINTER(_p), ctypes.POINTER(_p)]),
    ('sqlite3_step', ctypes.c_int, [_p]),
    ('sqlite3_finalize', ctypes.c_int, [_p]),
    ('sqlite3_column_count', ctypes.c_int, [_p]),
    ('sqlite3_column_name', ctypes.c_char_p, [_p, ctypes.c_int]),
    ('sqlite3_column_decltype', ctypes.c_char_p, [_p, ctypes.c_int]),
    ('sqlite3_column_type', ctypes.c_int, [_p, ctypes.c_int]),
    ('sqlite3_column_int64', ctypes.c_int64, [_p, ctypes.c_int]),
    ('sqlite3_column_double', ctypes.c_double, [_p, ctypes.c_int]),
    ('sqlite3_column_text', _p, [_p, ctypes.c_int]),
    ('sqlite3_column_blob', _p, [_p, ctypes.c_int]),
    ('sqlite3_column_bytes', ctypes.c_int, [_p, ctypes.c_int]),
    ('sqlite3_bind_parameter_index', ctypes.c_int, [_p, ctypes.c_char_p]),
    ('sqlite3_bind_int64', ctypes.c_int, [_p, ctypes.c_int, ctypes.c_int64]),
    ('sqlite3_bind_double', ctypes.c_int, [_p, ctypes.c_int, ctypes.c_double]),
    ('sqlite3_bind_text', ctypes.c_int, [_p, ctypes.c_int, ctypes.c_char_p, ctypes.c_int, _p]),
    ('sqlite3_bind_blob', ctypes.c_int, [_p, ctypes.c_int, ctypes.c_char_p, ctypes.c_int, _p]),
    ('sqlite3_bind_null', ctypes.c_int, [_p, ctypes.c_int]),
    ('sqlite3_changes', ctypes.c_int, [_p]),
    ('sqlite3_stmt_readonly', ctypes.c_int, [_p]),
]:
    fn = getattr(_lib, name)
    fn.restype, fn.argtypes = res, args

SQLITE_ROW, SQLITE_DONE = 100, 101
SQLITE_TRANSIENT = _p(-1)
OPEN_FLAGS = 0x2 | 0x4 | 0x10000  # read-write, create, full mutex


class SqlError(Exception):
    """An error the client gets as a SQL Server error (its message is SqlException.Message)."""


class Result:
    """One statement's outcome: columns (name, declared type) and rows, or a count of rows."""

    def __init__(self, columns=None, rows=None, count=0, kind='SELECT'):
        self.columns, self.rows, self.count, self.kind = columns, rows, count, kind


class Database:
    """One SQLite connection whose main database is the session's current database; the other
    databases are attached under their names for three-part names."""

    def __init__(self, data_dir, names, current):
        self.data_dir, self.names = data_dir, names
        self.handle = None
        self.lock = threading.Lock()
        self.use(current)

    def use(self, name):
        match = [n for n in self.names if n.lower() == name.lower()]
        if not match:
            raise SqlError("Database '%s' does not exist. Make sure that the name is entered correctly." % name)
        self.close()
        self.current = match[0]
        handle = _p()
        if _lib.sqlite3_open_v2(self.path(self.current).encode(), ctypes.byref(handle), OPEN_FLAGS, None) != 0:
            raise SqlError('Cannot open database ' + name)
        self.handle = handle
        _lib.sqlite3_busy_timeout(handle, 10000)
        for other in self.names:
            if other != self.current:
                self.run_plain("ATTACH DATABASE '%s' AS [%s]" % (self.path(other).replace("'", "''"), other))

    def path(self, name):
        return os.path.join(self.data_dir, name + '.sqlite')

    def close(self):
        if self.handle:
            _lib.sqlite3_close_v2(self.handle)
            self.handle = None

    def run_plain(self, sql):
        return self.execute(sql, {})

    def execute(self, sql, params):
        """Runs every statement of sql (already SQLite's dialect) and returns their Results."""
        results = []
        data = sql.encode('utf-8')
        buf = ctypes.create_string_buffer(data)
        base = ctypes.addressof(buf)
        offset = 0
        with self.lock:
            while offset < len(data):
                stmt, tail = _p(), _p()
                rc = _lib.sqlite3_prepare_v2(self.handle, ctypes.c_char_p(base + offset), len(data) - offset,
                                             ctypes.byref(stmt), ctypes.byref(tail))
                if rc != 0:
                    raise SqlError(_lib.sqlite3_errmsg(self.handle).decode('utf-8', 'replace'))
                offset = tail.value - base if tail.value else len(data)
                if not stmt.value:
                    continue  # whitespace or a comment
                try:
                    results.append(self._run(stmt, params))
                finally:
                    _lib.sqlite3_finalize(stmt)
        return results

    def _run(self, stmt, params):
        for name, value in params.items():
            index = _lib.sqlite3_bind_parameter_index(stmt, ('@' + name).encode())
            if index:
                self._bind(stmt, index, value)
        ncol = _lib.sqlite3_column_count(stmt)
        columns = [(_lib.sqlite3_column_name(stmt, i).decode(),
                    (_lib.sqlite3_column_decltype(stmt, i) or b'').decode()) for i in range(ncol)]
        rows = []
        while True:
            rc = _lib.sqlite3_step(stmt)
            if rc == SQLITE_ROW:
                rows.append([self._value(stmt, i) for i in range(ncol)])
            elif rc == SQLITE_DONE:
                break
            else:
                raise SqlError(_lib.sqlite3_errmsg(self.handle).decode('utf-8', 'replace'))
        if ncol:
            return Result(columns, rows, len(rows))
        return Result(count=_lib.sqlite3_changes(self.handle), kind='DML')

    @staticmethod
    def _bind(stmt, index, value):
        if value is None:
            _lib.sqlite3_bind_null(stmt, index)
        elif isinstance(value, bool):
            _lib.sqlite3_bind_int64(stmt, index, int(value))
        elif isinstance(value, int):
            _lib.sqlite3_bind_int64(stmt, index, value)
        elif isinstance(value, float):
            _lib.sqlite3_bind_double(stmt, index, value)
        elif isinstance(value, (bytes, bytearray)):
            _lib.sqlite3_bind_blob(stmt, index, bytes(value), len(value), SQLITE_TRANSIENT)
        else:
            if isinstance(value, datetime.datetime):
                value = value.strftime('%Y-%m-%d %H:%M:%S.%f')[:23]
            elif isinstance(value, datetime.date):
                value = value.strftime('%Y-%m-%d')
            text = str(value).encode('utf-8')
            _lib.sqlite3_bind_text(stmt, index, text, len(text), SQLITE_TRANSIENT)

    @staticmethod
    def _value(stmt, i):
        kind = _lib.sqlite3_column_type(stmt, i)
        if kind == 1:
            return _lib.sqlite3_column_int64(stmt, i)
        if kind == 2:
            return _lib.sqlite3_column_double(stmt, i)
        if kind == 5:
            return None
        size = _lib.sqlite3_column_bytes(stmt, i)
        if kind == 4:
            ptr = _lib.sqlite3_column_blob(stmt, i)
            return ctypes.string_at(ptr, size) if size else b''
        ptr = _lib.sqlite3_column_text(stmt, i)
        return ctypes.string_at(ptr, size).decode('utf-8', 'replace') if size else ''


# ---------------------------------------------------------------------------------------------
# T-SQL to SQLite

_STRING = r"'(?:[^']|'')*'"
_DATE_LITERAL = re.compile(r"^(\d{1,2})/(\d{1,2})/(\d{4})(?:\s+(\d{1,2}):(\d{2})(?::(\d{2})(?:\.(\d+))?)?\s*([AaPp][Mm])?)?$")


def iso_date(text):
    """M/d/yyyy [h:mm[:ss] [AM|PM]] (how the program writes dates) as ISO text, else None."""
    m = _DATE_LITERAL.match(text.strip())
    if not m:
        return None
    month, day, year, hour, minute, second, frac, ampm = m.groups()
    hour = int(hour or 0)
    if ampm:
        hour = hour % 12 + (12 if ampm.lower() == 'pm' else 0)
    try:
        value = datetime.datetime(int(year), int(month), int(day), hour, int(minute or 0), int(second or 0))
    except ValueError:
        return None
    if m.group(4) is None:
        return value.strftime('%Y-%m-%d')
    return value.strftime('%Y-%m-%d %H:%M:%S')


def split_strings(sql):
    """[(is_string, text)] pieces, so rewrites leave string literals alone."""
    parts, pos = [], 0
    for m in re.finditer(_STRING, sql):
        if m.start() > pos:
            parts.append((False, sql[pos:m.start()]))
        parts.append((True, m.group(0)))
        pos = m.end()
    if pos < len(sql):
        parts.append((False, sql[pos:]))
    return parts


def _literal(text):
    inner = text[1:-1]
    if inner.lower() == 'true':
        return '1'
    if inner.lower() == 'false':
        return '0'
    iso = iso_date(inner)
    return "'%s'" % iso if iso else text


def _code(text, db_names, current):
    names = '|'.join(re.escape(n) for n in db_names)
    # Three-part names: db.dbo.table -> schema.table (main for the current database).
    text = re.sub(r'\[?(%s)\]?\s*\.\s*\[?dbo\]?\s*\.' % names,
                  lambda m: 'main.' if m.group(1).lower() == current.lower() else '[%s].' % m.group(1), text, flags=re.I)
    text = re.sub(r'\[?dbo\]?\s*\.(?=\s*[\[\w])', '', text, flags=re.I)
    text = re.sub(r'\bsys\s*\.\s*tables\b', "(SELECT name FROM sqlite_master WHERE type = 'table' AND name NOT LIKE 'sqlite%')",
                  text, flags=re.I)
    text = re.sub(r'\binformation_schema\s*\.\s*columns\b',
                  "(SELECT m.name AS TABLE_NAME, p.name AS COLUMN_NAME, p.cid + 1 AS ORDINAL_POSITION, p.type AS DATA_TYPE, "
                  "CASE p.[notnull] WHEN 1 THEN 'NO' ELSE 'YES' END AS IS_NULLABLE, p.dflt_value AS COLUMN_DEFAULT, "
                  "CAST(NULLIF(SUBSTR(p.type, INSTR(p.type, '(') + 1, INSTR(p.type, ')') - INSTR(p.type, '(') - 1), '') AS INTEGER) AS CHARACTER_MAXIMUM_LENGTH "
                  "FROM sqlite_master m JOIN pragma_table_info(m.name) p WHERE m.type = 'table')", text, flags=re.I)
    text = re.sub(r'\bGETDATE\s*\(\s*\)', "datetime('now', 'localtime')", text, flags=re.I)
    text = re.sub(r'\bISNULL\s*\(', 'IFNULL(', text, flags=re.I)
    text = re.sub(r'\bLEN\s*\(', 'LENGTH(', text, flags=re.I)
    text = re.sub(r'\bRAND\s*\(\s*\)', '(ABS(RANDOM()) / 9223372036854775808.0)', text, flags=re.I)
    text = re.sub(r'\bAS\s+(N?VARCHAR|N?CHAR)\s*(\(\s*(\d+|MAX)\s*\))?', 'AS TEXT', text, flags=re.I)
    text = re.sub(r'\bDELETE\s+(?!FROM\b)([\[\]\w.]+)\s+WHERE\b', r'DELETE FROM \1 WHERE', text, flags=re.I)
    # SET a += b  ->  SET a = a + b (also after commas in the SET list)
    text = re.sub(r'([\[\]\w.]+)\s*\+=', r'\1 = \1 +', text)
    return text


def _top(sql):
    """SELECT TOP n ... -> SELECT ... LIMIT n (one TOP per statement, outside subqueries)."""
    m = re.search(r'\bSELECT\s+(DISTINCT\s+)?TOP\s*\(?\s*(\d+)\s*\)?\s+', sql, flags=re.I)
    if not m:
        return sql
    sql = sql[:m.start()] + 'SELECT ' + (m.group(1) or '') + sql[m.end():]
    return sql.rstrip().rstrip(';') + ' LIMIT %s' % m.group(2)


def _string_concat(parts):
    """'text' + x, x + 'text' -> ||: SQLite adds strings as numbers."""
    out = []
    for i, (is_str, text) in enumerate(parts):
        if not is_str:
            if i > 0 and parts[i - 1][0]:
                text = re.sub(r'^(\s*)\+', r'\1||', text)
            if i + 1 < len(parts) and parts[i + 1][0]:
                text = re.sub(r'\+(\s*)$', r'||\1', text)
            text = re.sub(r'(CAST\s*\([^()]*AS\s+TEXT\s*\))\s*\+', r'\1 ||', text, flags=re.I)
            text = re.sub(r'\+\s*(CAST\s*\([^()]*AS\s+TEXT\s*\))', r'|| \1', text, flags=re.I)
        out.append((is_str, text))
    return out


def rewrite(sql, db_names, current, last_insert_table):
    """The statements of a batch in SQLite's dialect, and the table of the batch's last INSERT."""
    parts = [(s, _literal(t) if s else _code(t, db_names, current)) for s, t in split_strings(sql)]
    text = ''.join(t for _, t in _string_concat(parts))
    inserts = re.findall(r'\bINSERT\s+INTO\s+([\[\]\w.]+)', text, flags=re.I)
    table = inserts[-1] if inserts else last_insert_table
    identity = '(SELECT ID FROM %s WHERE rowid = last_insert_rowid())' % table if table else 'NULL'
    text = re.sub(r'\bSELECT\s+(\w+)\s*=\s*SCOPE_IDENTITY\s*\(\s*\)', lambda m: 'SELECT %s AS %s' % (identity, m.group(1)), text, flags=re.I)
    text = re.sub(r'\bSCOPE_IDENTITY\s*\(\s*\)', identity, text, flags=re.I)
    return [_top(piece) for piece in split_statements(text)], table


def split_statements(sql):
    """Splits a batch at ; and at the start of each new top-level statement keyword."""
    pieces, depth, start, i = [], 0, 0, 0
    starts = re.compile(r'\b(SELECT|INSERT|UPDATE|DELETE|CREATE|DROP|ALTER|USE|EXEC|EXECUTE)\b', re.I)
    parts = split_strings(sql)
    flat = ''.join(('\x01' * len(t)) if s else t for s, t in parts)  # strings masked
    while i < len(flat):
        ch = flat[i]
        if ch == '(':
            depth += 1
        elif ch == ')':
            depth -= 1
        elif ch == ';' and depth == 0:
            pieces.append(sql[start:i])
            start = i + 1
        elif depth == 0 and (i == 0 or not (flat[i - 1].isalnum() or flat[i - 1] == '_')):
            m = starts.match(flat, i)
            if m and flat[start:i].strip() and not _continues(flat[start:i], m.group(1)):
                pieces.append(sql[start:i])
                start = i
        i += 1
    pieces.append(sql[start:])
    return [p.strip() for p in pieces if p.strip()]


def _continues(before, keyword):
    """True when keyword belongs to the statement before it (INSERT ... SELECT, UNION SELECT, ...)."""
    tail = before.rstrip().upper()
    kw = keyword.upper()
    if kw == 'SELECT':
        if re.search(r'(\bUNION(\s+ALL)?|\bINSERT\s+INTO\s+[\[\]\w.]+(\s*\([^()]*\))?|\bEXISTS|\bIN|\bAS|\bTHEN|\bELSE|=|\bEXCEPT|\bINTERSECT)$', tail):
            return True
    return False


# ---------------------------------------------------------------------------------------------
# Schema: T-SQL CREATE TABLE with the program's types, kept as SQLite declared types.

def create_table_sql(statement):
    """CREATE TABLE in T-SQL -> SQLite statements; an IDENTITY column gets a trigger numbering
    new rows, as SQL Server does."""
    m = re.match(r'\s*CREATE\s+TABLE\s+([\[\]\w.]+)\s*\((.*)\)\s*$', statement, re.I | re.S)
    if not m:
        return [statement]
    table, body = m.group(1), m.group(2)
    identity = re.search(r'([\[\]\w]+)\s+\w+(?:\s*\([^)]*\))?\s+IDENTITY(?:\s*\(\s*\d+\s*,\s*\d+\s*\))?', body, re.I)
    # The identity column is filled in by the trigger after the row is in, so it may start NULL.
    body = re.sub(r'\s+IDENTITY(?:\s*\(\s*\d+\s*,\s*\d+\s*\))?(\s+NOT\s+NULL)?', '', body, flags=re.I)
    body = re.sub(r'\(\s*MAX\s*\)', '(2147483647)', body, flags=re.I)
    # Text compares without case, as under SQL Server's default collation.
    body = re.sub(r'\b(N?VARCHAR|N?CHAR|N?TEXT)(\s*\(\s*\d+\s*\))?', r'\g<0> COLLATE NOCASE', body, flags=re.I)
    out = ['CREATE TABLE %s (%s)' % (table, body)]
    if identity:
        col = identity.group(1)
        name = table.strip('[]').replace('.', '_')
        out.append('CREATE TRIGGER [%s_identity] AFTER INSERT ON %s WHEN NEW.%s IS NULL BEGIN '
                   'UPDATE %s SET %s = (SELECT IFNULL(MAX(%s), 0) + 1 FROM %s) WHERE rowid = NEW.rowid; END'
                   % (name, table, col, table, col, col, table))
    return out
