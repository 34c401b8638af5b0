#!/usr/bin/env bash
# Starts WMSmart under Mono: puts the machine settings of 004_ObtavoWindows/Settings/registry.xml
# under HKLM\SOFTWARE\Obtavo\WMSmart (Mono keeps HKLM in /etc/mono/registry), starts the data and
# licence service stand-in unless one already answers on port 31415, and the PDF printer (README),
# then runs the program.
# Data: $WMSMART_DATA (default ~/.wmsmart). Run it under X, e.g. xvfb-run -a ./start.sh
set -e
root=$(cd "$(dirname "$0")" && pwd)
data=${WMSMART_DATA:-$HOME/.wmsmart}
export MONO_IOMAP=all TEMP=${TEMP:-/tmp}
key=/etc/mono/registry/LocalMachine/software/obtavo/wmsmart
mkdir -p "$key" "$data/files"
sed -e "s|@SCHEMAS@|$root/004_ObtavoWindows/Schemas/|" -e "s|@FILES@|$data/files/|" \
  "$root/004_ObtavoWindows/Settings/registry.xml" > "$key/values.xml"
up() { (exec 3<>/dev/tcp/127.0.0.1/31415) 2>/dev/null; }
if ! up; then
  mono "$root/stubs/DataService/bin/Release/Obtavo.DataService.exe" "$data/service" http://localhost:31415/ > "$data/service.log" 2>&1 &
  started="$started $!"
  for i in $(seq 100); do up && break; sleep 0.2; done
fi
# A CUPS PDF printer stands in for a printer: cupsd is started unless one runs, the printer "PDF" added if missing.
if command -v cupsd >/dev/null; then
  if ! lpstat -r 2>/dev/null | grep -q "is running"; then
    cupsd -f & started="$started $!"
    for i in $(seq 50); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.2; done
  fi
  lpstat -p PDF >/dev/null 2>&1 || { lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd && lpadmin -d PDF; } 2>/dev/null
fi
trap 'kill $started 2>/dev/null' EXIT
cd "$root/004_ObtavoWindows/src/bin/Release"
mono Obtavo.Windows.exe "$@"
