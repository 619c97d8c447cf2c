#!/bin/bash
# Builds every part and runs every test assembly under Mono in Xvfb, after (re)loading the database
# stand-in and starting the printer. Ends with "N passed, N failed" and a non-zero exit on any failure.
set -u
cd "$(dirname "$0")"
database/carrega.sh || exit 1
# The machine's printer: CUPS with the PDF printer "PDF", which writes what is printed into ~/PDF.
pgrep -x cupsd >/dev/null || cupsd || exit 1
for i in $(seq 30); do lpstat -r >/dev/null 2>&1 && break; sleep 1; done
lpstat -p PDF >/dev/null 2>&1 || { lpadmin -p PDF -v cups-pdf:/ -E -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null && lpadmin -d PDF; } || exit 1
# Text set without ligatures: the PDF keeps a ligature ("fi") as a glyph without its letters, and it reads back cut.
cat > /etc/fonts/conf.d/99-sem-ligaduras.conf <<'FIM' || exit 1
<?xml version="1.0"?>
<!DOCTYPE fontconfig SYSTEM "fonts.dtd">
<fontconfig><match target="font"><edit name="fontfeatures" mode="append"><string>liga off</string></edit></match></fontconfig>
FIM
dotnet build Belvebex.slnx -nologo -v q -clp:ErrorsOnly || exit 1
pacotes=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
runner="$pacotes/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
passou=0; falhou=0; erro=0
for dll in tests/*/bin/Debug/*.Tests.dll; do
  xml=$(mktemp)
  timeout 1200 xvfb-run -a -s "-screen 0 1280x1024x24" env LANG=pt_BR.UTF-8 mono "$runner" "$dll" -parallel none -noshadow -xml "$xml" || erro=1
  p=$(grep -o '<assembly [^>]*' "$xml" | grep -o ' passed="[0-9]*"' | grep -o '[0-9]*' | paste -sd+ | bc)
  f=$(grep -o '<assembly [^>]*' "$xml" | grep -o ' failed="[0-9]*"' | grep -o '[0-9]*' | paste -sd+ | bc)
  [ -n "$p" ] || { p=0; erro=1; }
  [ -n "$f" ] || f=0
  passou=$((passou + p)); falhou=$((falhou + f))
  rm -f "$xml"
done
echo "$passou passed, $falhou failed"
[ "$falhou" -eq 0 ] && [ "$erro" -eq 0 ]
