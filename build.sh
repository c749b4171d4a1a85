#!/bin/bash
# Builds everything; "test" then runs the tests, "start" starts the stand-in service and the app.
set -euo pipefail
cd "$(dirname "$0")"
ROOT=$PWD
PORT=9073
export MONO_IOMAP=all
dotnet build DalvoDex.sln -nologo -v q -clp:ErrorsOnly

start_service() {
    if [ -f stubs/DalvodexService/bin/Debug/net48/DalvodexService.exe ]; then
        mono stubs/DalvodexService/bin/Debug/net48/DalvodexService.exe $PORT > /tmp/dalvodex-service.log 2>&1 &
        SERVICE_PID=$!
        trap 'kill $SERVICE_PID 2>/dev/null || true' EXIT
        for _ in $(seq 50); do grep -q listening /tmp/dalvodex-service.log && break; sleep 0.2; done
    fi
}

stop_service() {
    kill $SERVICE_PID 2>/dev/null || true
    wait $SERVICE_PID 2>/dev/null || true
}

case "${1:-}" in
test)
    RUNNER=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
    XML=$(mktemp --suffix=.xml)
    # Mono's cairo now and then aborts the whole runner while painting (SIGABRT); then the
    # tests run once more against a fresh service.
    for ATTEMPT in 1 2; do
        start_service
        set +e
        mono "$RUNNER" tests/DalvoDex.Tests/bin/Debug/net48/DalvoDex.Tests.dll -noshadow -xml "$XML"
        RC=$?
        set -e
        stop_service
        [ $RC -lt 128 ] && break
        echo "test runner aborted (exit $RC), running the tests again"
    done
    python3 - "$XML" <<'PY'
import sys, xml.etree.ElementTree as ET
a = ET.parse(sys.argv[1]).getroot().find('assembly')
print("%d passed, %d failed" % (int(a.get('passed')), int(a.get('failed')) + int(a.get('errors', '0'))))
PY
    exit $RC
    ;;
start)
    start_service
    cd 002_DalvoDex/src/bin/Debug/net48
    mono DalvoDex.exe
    ;;
esac
