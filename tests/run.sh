#!/bin/bash
# Builds everything, starts the CafServer stand-in, runs the xunit tests under mono + Xvfb and
# prints the runner's result as "N passed, N failed".
set -u
cd "$(dirname "$0")/.."
dotnet build TELLEREN.sln -nologo -v q -clp:ErrorsOnly || exit 1
# The module is a pt-BR program: dates are typed dd/MM/yyyy.
export MONO_IOMAP=all TELLEREN_SEM_MSGBOX=1 LANG=pt_BR.UTF-8
SERVER=stubs/CafServer/bin/Debug/net48/CafServer.exe
PID=
if [ -f "$SERVER" ]; then
  mono "$SERVER" > /tmp/cafserver-tests.log 2>&1 & PID=$!
  for i in $(seq 1 60); do
    (echo > /dev/tcp/127.0.0.1/8731) 2>/dev/null && break; sleep 0.5
  done
fi
RUNNER=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe)
RESULT=$(mktemp --suffix=.xml)
xvfb-run -a mono "$RUNNER" tests/TELLEREN.Tests/bin/Debug/net48/TELLEREN.Tests.dll -noshadow -parallel none -xml "$RESULT"
RC=$?
[ -n "$PID" ] && kill $PID 2>/dev/null
python3 - "$RESULT" <<'PY' || RC=1
import sys, xml.etree.ElementTree as ET
a = ET.parse(sys.argv[1]).getroot().find('assembly')
p, f, s = int(a.get('passed')), int(a.get('failed')) + int(a.get('errors', 0)), int(a.get('skipped'))
print(f"{p} passed, {f} failed" + (f", {s} skipped" if s else ""))
sys.exit(1 if f or p == 0 else 0)
PY
exit $RC
