# Sourced by test.sh and start.sh: installs what this machine lacks, builds, and starts the
# printer. Debian packages are installed only when missing.
PACKAGES="mono-runtime mono-devel libmono-system-windows-forms4.0-cil libmono-system-data4.0-cil
  libmono-system-web4.0-cil libmono-system-net-http4.0-cil libgdiplus xvfb xauth fonts-dejavu-core
  cups cups-bsd cups-client printer-driver-cups-pdf poppler-utils python3-pyftpdlib ca-certificates-mono openssl
  gcc libc6-dev libx11-dev fonts-crosextra-carlito fonts-crosextra-caladea fonts-liberation openbox x11-utils"

install_missing() {
  local missing=""
  for p in $PACKAGES; do
    dpkg -s "$p" >/dev/null 2>&1 || missing="$missing $p"
  done
  if [ -n "$missing" ]; then
    echo "Installing:$missing"
    apt-get update -qq && DEBIAN_FRONTEND=noninteractive apt-get install -y -qq --no-install-recommends $missing >/dev/null
  fi
}

# The CUPS PDF printer: each job lands as a PDF in ~/PDF.
start_printer() {
  pgrep -x cupsd >/dev/null || cupsd
  for i in 1 2 3 4 5 6 7 8 9 10; do lpstat -r >/dev/null 2>&1 && break; sleep 1; done
  if ! lpstat -p PDF >/dev/null 2>&1; then
    lpadmin -p PDF -v cups-pdf:/ -E -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null
  fi
  lpadmin -d PDF
}

port_open() { (echo > "/dev/tcp/127.0.0.1/$1") 2>/dev/null; }

wait_port() {  # $1 port, $2 log to show when it never opens
  for i in $(seq 1 50); do port_open "$1" && return 0; sleep 0.2; done
  echo "Nothing listens on port $1:"; cat "$2"; return 1
}

# The SQL Server stand-in on 127.0.0.1:1433, which the program reaches as sqlhost.example.
# $1: its data folder; $2: --reset to recreate the databases from the scripts.
start_sql_server() {
  grep -q "sqlhost.example" /etc/hosts || echo "127.0.0.1 sqlhost.example" >> /etc/hosts
  mkdir -p "$ROOT/build"
  python3 "$ROOT/stubs/sqlserver/tds_server.py" --data "$1" $2 > "$ROOT/build/sqlserver.log" 2>&1 &
  wait_port 1433 "$ROOT/build/sqlserver.log"
}

# The SMTP sink on 127.0.0.1:2525, writing each message to $1.
start_smtp() {
  port_open 2525 && return 0
  python3 "$ROOT/stubs/smtp/smtp_sink.py" --out "$1" > "$ROOT/build/smtp.log" 2>&1 &
  wait_port 2525 "$ROOT/build/smtp.log"
}

# Debian's pyftpdlib on 127.0.0.1:2121 serving $1, with the HostOptions login.
start_ftp() {
  port_open 2121 && return 0
  # The server's folders the program uploads into.
  mkdir -p "$1/shoplists" "$1/textimages" "$1/textfile"
  /usr/bin/python3 -m pyftpdlib -i 127.0.0.1 -p 2121 -w -d "$1" -u crab -P crab-ftp > "$ROOT/build/ftp.log" 2>&1 &
  wait_port 2121 "$ROOT/build/ftp.log"
}

stop_sql_server() {
  pkill -f "stubs/sqlserver/tds_server.py" 2>/dev/null
  for i in $(seq 1 25); do (echo > /dev/tcp/127.0.0.1/1433) 2>/dev/null || return 0; sleep 0.2; done
}

# The web services' stand-in (Twilio, SendGrid, Google Places, ip-api.com, the support download,
# and the web check the internet test falls back on)
# on 127.0.0.1:443 and :80. Their host names point here, and its certificate comes from a local
# CA that Mono's and the system's certificate stores trust. Requests are recorded in $1.
WEB_HOSTS="api.twilio.com api.sendgrid.com maps.googleapis.com ip-api.com support.example clients3.google.com"
start_webapi() {
  for h in $WEB_HOSTS; do grep -q " $h\$" /etc/hosts || echo "127.0.0.1 $h" >> /etc/hosts; done
  # One CA for the machine, whichever checkout runs: Mono's store keeps a CA by its subject, so
  # each CA made gets a subject of its own.
  local ca="/var/lib/productionreport-standin/ca"
  if [ ! -f "$ca/server.pem" ]; then
    mkdir -p "$ca"
    openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj "/CN=ProductionReport stand-in CA $(date +%s)-$RANDOM" \
      -keyout "$ca/ca.key" -out "$ca/ca.pem" 2>/dev/null
    openssl req -newkey rsa:2048 -nodes -subj "/CN=api.twilio.com" -keyout "$ca/server.key" -out "$ca/server.csr" 2>/dev/null
    printf 'subjectAltName=%s\nextendedKeyUsage=serverAuth\n' "$(echo $WEB_HOSTS | sed 's/\([^ ]*\)/DNS:\1/g; s/ /,/g')" > "$ca/ext.cnf"
    openssl x509 -req -in "$ca/server.csr" -CA "$ca/ca.pem" -CAkey "$ca/ca.key" -CAcreateserial -days 3650 \
      -extfile "$ca/ext.cnf" -out "$ca/server.pem" 2>/dev/null
  fi
  if ! cmp -s "$ca/ca.pem" /usr/local/share/ca-certificates/productionreport-standin.crt; then
    cp "$ca/ca.pem" /usr/local/share/ca-certificates/productionreport-standin.crt
    update-ca-certificates >/dev/null 2>&1
    # A stand-in started from another checkout serves a certificate of its own CA.
    stop_webapi
  fi
  port_open 443 && return 0
  python3 "$ROOT/stubs/webapi/webapi_server.py" --cert "$ca/server.pem" --key "$ca/server.key" --record "$1" --files "$ROOT/build/TeamViewerQS" > "$ROOT/build/webapi.log" 2>&1 &
  wait_port 443 "$ROOT/build/webapi.log"
}

stop_webapi() {
  pkill -f "stubs/webapi/webapi_server.py" 2>/dev/null
  for i in $(seq 1 25); do port_open 443 || return 0; sleep 0.2; done
}

build_all() {
  for project in tests/*/*.*proj ProductionReport/src/ProductionReport.vbproj stubs/teamviewer/TeamViewerQS.csproj; do
    dotnet build "$project" -nologo -v q || return 1
  done
}

# What the program reads with Environ (empty on Linux otherwise).
export UserProfile="${UserProfile:-$ROOT/build/home}" Temp="${Temp:-$ROOT/build/tmp}" COMPUTERNAME="${COMPUTERNAME:-$(hostname)}"
mkdir -p "$UserProfile" "$Temp"
# US English, as the program's users run it (currency, dates in the SQL it writes), whatever the
# caller's locale: Mono takes its culture from LC_ALL, else LANG.
unset LC_ALL
export LANG=en_US.UTF-8
export MONO_IOMAP=all
# The fonts the forms name, by their metric twins (Calibri, Cambria, Arial come aliased with their
# packages; Microsoft Sans Serif, also Mono's menu and message font, is aliased here).
export FONTCONFIG_FILE="$ROOT/scripts/fonts.conf"
export PATH="$ROOT/stubs/bin:$PATH"
export DESKTOP_OPEN_LOG="${DESKTOP_OPEN_LOG:-$ROOT/build/desktop-open.log}"
