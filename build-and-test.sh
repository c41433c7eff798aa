#!/bin/bash
# Builds the three programs, the stand-ins and the tests, and runs all tests (Mono, Xvfb).
# Needs the Debian packages that .ci/run installs; starts MariaDB for RenviFen's tests.
set -euo pipefail
cd "$(dirname "$0")"
gcc -shared -fPIC -O2 -o /tmp/ptyshim.so stubs/ptyshim/ptyshim.c -ldl
./start-mariadb.sh
export MONO_IOMAP=all
LD_PRELOAD=/tmp/ptyshim.so xvfb-run -a dotnet test Programs.slnx
