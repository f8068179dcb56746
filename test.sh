#!/usr/bin/env bash
# Builds every part into bin/ and runs all tests there (bin/ is the programs' Application.StartupPath)
# under Mono, with a display from Xvfb and data and settings folders of their own.
set -o pipefail
cd "$(dirname "$0")"
dotnet build tests/Tests.vbproj -nologo -v q -clp:ErrorsOnly || exit 1
export MONO_IOMAP=all
export XDG_CONFIG_HOME="$(mktemp -d)" XDG_DATA_HOME="$(mktemp -d)"
# The update server stand-in's port: Mono reads http_proxy once, at the first web request.
export http_proxy="http://127.0.0.1:$(python3 -c 'import socket; s=socket.socket(); s.bind(("127.0.0.1", 0)); print(s.getsockname()[1])')"
cd "${BinDir:-bin}"
xvfb-run -a -s "-screen 0 1280x1024x24" mono xunit.console.exe Tests.dll -noappdomain -parallel none "$@" 2>&1 | tee "$OLDPWD/test.log"
status=${PIPESTATUS[0]}
line=$(grep -E "Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+, Skipped: [0-9]+" "$OLDPWD/test.log" | tail -1)
if [ -n "$line" ]; then
  read -r total errors failed skipped < <(echo "$line" | sed -E 's/.*Total: ([0-9]+), Errors: ([0-9]+), Failed: ([0-9]+), Skipped: ([0-9]+).*/\1 \2 \3 \4/')
  echo "$((total - errors - failed - skipped)) passed, $((failed + errors)) failed, $skipped skipped"
else
  echo "0 passed, 1 failed"
  status=1
fi
exit $status
