#!/bin/bash
# Builds the solution and runs its tests: bash stubs/run.sh test
set -euo pipefail
cd "$(dirname "$0")/.."
case "${1:-}" in
    test)
        dotnet build QuasaVia.sln -nologo -v:q
        dotnet test QuasaVia.sln --no-build
        ;;
    *)
        echo "usage: bash stubs/run.sh test" >&2
        exit 2
        ;;
esac
