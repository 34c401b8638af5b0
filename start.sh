#!/usr/bin/env bash
# Starts WMSmart under Mono: puts the machine settings of Obtavo.Windows/Settings/registry.xml
# under HKLM\SOFTWARE\Obtavo\WMSmart (Mono keeps HKLM in /etc/mono/registry), starts the data and
# licence service stand-in unless one already answers on port 31415, the SMTP stand-in unless one
# answers on port 2525 (mail kept in $WMSMART_DATA/mail), and the PDF printer (README), then runs the program.
# Under Xvfb there is no desktop: trayer stands in for its system tray (the program's tray icon), and
# stubs/Desktop, put on PATH, for its calculator (Calc) and the help viewer that Mono runs (chmsee).
# Data: $WMSMART_DATA (default ~/.wmsmart). Run it under X, e.g. xvfb-run -a ./start.sh
set -e
root=$(cd "$(dirname "$0")" && pwd)
data=${WMSMART_DATA:-$HOME/.wmsmart}
export MONO_IOMAP=all PATH="$root/stubs/Desktop:$PATH" TEMP=${TEMP:-/tmp}
key=/etc/mono/registry/LocalMachine/software/obtavo/wmsmart
mkdir -p "$key" "$data/files"
settings="$root/Obtavo.Windows/Settings/registry.xml"
# Values the program saved there itself (the mail settings) are kept.
{ sed -e "s|@SCHEMAS@|$root/Obtavo.Windows/Schemas/|" -e "s|@FILES@|$data/files/|" -e '/<\/values>/d' "$settings"
  cat "$key/values.xml" 2>/dev/null | tr '\n' ' ' | grep -o '<value [^<]*</value>' | grep -v -F -f <(grep -o 'name="[^"]*"' "$settings") || true
  echo '</values>'; } > "$key/values.new" && mv "$key/values.new" "$key/values.xml"
up() { (exec 3<>/dev/tcp/127.0.0.1/${1:-31415}) 2>/dev/null; }
if ! up 2525; then
  mono "$root/stubs/Smtp/bin/Release/Obtavo.Smtp.exe" "$data/mail" 2525 > "$data/smtp.log" 2>&1 &
  smtp=$!
fi
# Where a tray runs already, trayer only says so.
if command -v trayer >/dev/null; then trayer --align right --widthtype request >/dev/null 2>&1 & tray=$!; fi
trap 'kill ${service:-} ${smtp:-} ${tray:-} ${cups:-} 2>/dev/null || true' EXIT
if ! up; then
  mono "$root/stubs/DataService/bin/Release/Obtavo.DataService.exe" "$data/service" http://localhost:31415/ > "$data/service.log" 2>&1 &
  service=$!
  for i in $(seq 100); do up && break; sleep 0.2; done
fi
# A CUPS PDF printer stands in for a printer: cupsd is started unless one runs, the printer "PDF" added if missing.
if command -v cupsd >/dev/null; then
  if ! lpstat -r 2>/dev/null | grep -q "is running"; then
    cupsd -f & cups=$!
    for i in $(seq 50); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.2; done
  fi
  lpstat -p PDF >/dev/null 2>&1 || { lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd && lpadmin -d PDF; } 2>/dev/null
fi
cd "$root/Obtavo.Windows/src/bin/Release"
mono Obtavo.Windows.exe "$@"
