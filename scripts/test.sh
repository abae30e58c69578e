#!/usr/bin/env bash
# Builds the library and runs its tests under Mono against the local MariaDB that mariadb.sh starts.
set -euo pipefail
raiz=$(cd "$(dirname "$0")/.." && pwd)
bash "$raiz/scripts/mariadb.sh"
MONO_IOMAP=all dotnet test "$raiz/tests/bdBELTERIA.Tests"
