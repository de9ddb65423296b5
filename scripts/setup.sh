# Sourced by test.sh and start.sh: installs what this machine lacks, builds, and starts the
# printer. Debian packages are installed only when missing.
PACKAGES="mono-runtime mono-devel libmono-system-windows-forms4.0-cil libmono-system-data4.0-cil
  libmono-system-web4.0-cil libmono-system-net-http4.0-cil libgdiplus xvfb xauth fonts-dejavu-core
  cups cups-bsd cups-client printer-driver-cups-pdf"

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

build_all() {
  for project in tests/*/*.*proj 003_ProductionReport/src/ProductionReport.vbproj; do
    dotnet build "$project" -nologo -v q || return 1
  done
}

export MONO_IOMAP=all
export PATH="$ROOT/stubs/bin:$PATH"
export DESKTOP_OPEN_LOG="${DESKTOP_OPEN_LOG:-$ROOT/build/desktop-open.log}"
