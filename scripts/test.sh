#!/usr/bin/env bash
# Compila todo, inicia MariaDB y los sustitutos, crea la base de datos y corre las pruebas bajo Xvfb.
set -euo pipefail
cd "$(dirname "$0")/.."
export MONO_IOMAP=all LANG=es_AR.UTF-8
export TP_RUN_DIR="$PWD/.run" TP_WS_SETTINGS="$PWD/.run/webservices.json" TP_RELOJES_DIR="$PWD/.run/relojes"
mkdir -p .run
dotnet build TP.slnx -nologo -v q
bash scripts/services.sh start
trap 'bash scripts/services.sh stop' EXIT
bash scripts/create-database.sh
xunit=$(ls "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe)
set +e
xvfb-run -a -s "-screen 0 1280x1024x24" mono "$xunit" tests/TP.Tests/bin/Debug/net48/TP.Tests.dll -noshadow -noappdomain -parallel none -xml .run/tests.xml "$@"
rc=$?
set -e
python3 - <<'PY'
import xml.etree.ElementTree as ET
a = ET.parse('.run/tests.xml').getroot().find('assembly')
print(f"{a.get('passed')} passed, {int(a.get('failed')) + int(a.get('errors'))} failed, {a.get('skipped')} skipped")
PY
exit $rc
