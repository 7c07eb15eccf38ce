#!/usr/bin/env bash
# Start script of the host stand-in: starts the stand-in CAF services (CafServer.exe), waits until its
# port answers, then runs Host.exe with MONO_IOMAP=all (under Xvfb when no DISPLAY is set) and stops
# the server when Host.exe exits. Arguments go to Host.exe (--online / --offline skip the start dialog).
set -u
AQUI=$(cd "$(dirname "$0")" && pwd)
SERVIDOR="$AQUI/../CafServer/bin/Debug/net48/CafServer.exe"
HOST="$AQUI/bin/Debug/net48/Host.exe"
for f in "$SERVIDOR" "$HOST"; do
  [ -f "$f" ] || { echo "run.sh: $f not found; build the solution first." >&2; exit 1; }
done
export MONO_IOMAP=all

# The server's address comes from its own settings (CafBaseAddress in CafServer.exe.config).
BASE=$(sed -n 's/.*key="CafBaseAddress" *value="\([^"]*\)".*/\1/p' "$SERVIDOR.config" | head -n 1)
ENDERECO=${BASE#*://}; ENDERECO=${ENDERECO%%/*}
MAQUINA=${ENDERECO%:*}; PORTA=${ENDERECO##*:}
[ "$PORTA" = "$ENDERECO" ] && PORTA=80

(cd "$(dirname "$SERVIDOR")" && exec mono CafServer.exe) &
PID_SERVIDOR=$!
trap 'kill $PID_SERVIDOR 2>/dev/null; wait $PID_SERVIDOR 2>/dev/null' EXIT

for _ in $(seq 1 120); do
  if (exec 3<>"/dev/tcp/$MAQUINA/$PORTA") 2>/dev/null; then break; fi
  kill -0 $PID_SERVIDOR 2>/dev/null || { echo "run.sh: CafServer.exe ended before answering." >&2; exit 1; }
  sleep 0.5
done
(exec 3<>"/dev/tcp/$MAQUINA/$PORTA") 2>/dev/null || { echo "run.sh: CafServer.exe does not answer on $MAQUINA:$PORTA." >&2; exit 1; }

cd "$(dirname "$HOST")"
if [ -n "${DISPLAY:-}" ]; then
  mono Host.exe "$@"
else
  xvfb-run -a -s "-screen 0 1280x1024x24" mono Host.exe "$@"
fi
