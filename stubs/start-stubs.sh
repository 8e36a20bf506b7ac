#!/usr/bin/env bash
# Builds and starts the stand-ins on 127.0.0.1 in the background: the NAV Online Invoice API on
# port 18080 and SQL Server on port 14330, serving tests/data/invoice.xml. Their process ids go to
# stubs/pids. SQLSTUB_STORE names the file where insertNAVXML keeps its rows.
set -euo pipefail
cd "$(dirname "$0")/.."
: "${SQLSTUB_STORE:=$(mktemp -d)/insertNAVXML.xml}"
dotnet build -nologo -v q stubs/NavStub/NavStub.vbproj
dotnet build -nologo -v q stubs/SqlStub/SqlStub.vbproj
mono stubs/NavStub/bin/Debug/net48/NavStub.exe 18080 stubs/NavStub/navstub.config ../shared/nav-xsd &
echo $! > stubs/pids
mono stubs/SqlStub/bin/Debug/net48/SqlStub.exe 14330 tests/data/invoice.xml "$SQLSTUB_STORE" onlineszamla Adatbazis123 &
echo $! >> stubs/pids
for port in 18080 14330; do
  for _ in $(seq 60); do (echo > /dev/tcp/127.0.0.1/$port) 2>/dev/null && break; sleep 1; done
done
