#!/bin/bash
# Builds the solution and runs the tests under Mono in a virtual X display, with the registry,
# spool and task folders in a scratch folder of their own. Ends with "N passed, N failed".
set -e
cd "$(dirname "$0")/.."
dotnet build Selroro.sln -nologo -v q
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
scratch=$(mktemp -d)
export HOME=$scratch MONO_REGISTRY_PATH=$scratch/machine MONO_IOMAP=all
export SELRORO_SPOOL=$scratch/spool SELRORO_MAIL=$scratch/mail SELRORO_SMTP_PORT=${SELRORO_SMTP_PORT:-2525}
python3 tests/smtp_sink.py "$SELRORO_SMTP_PORT" "$SELRORO_MAIL" &
sink=$!
trap 'kill $sink' EXIT
set +e
timeout 1800 xvfb-run -a -s "-screen 0 1024x768x24" mono "$runner" tests/bin/Debug/net48/Tests.exe -noappdomain -parallel none -xml "$scratch/results.xml" "$@"
python3 - "$scratch/results.xml" <<'PY'
import sys, xml.etree.ElementTree as ET
a = ET.parse(sys.argv[1]).getroot().find("assembly")
print("%s passed, %s failed" % (a.get("passed"), int(a.get("failed")) + int(a.get("errors"))))
sys.exit(1 if int(a.get("failed")) + int(a.get("errors")) else 0)
PY
