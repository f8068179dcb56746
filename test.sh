#!/usr/bin/env bash
# Builds every part into bin/ and runs all tests there (bin/ is the programs' Application.StartupPath)
# under Mono, with a display from Xvfb and data and settings folders of their own. The first run of
# ZenleLia (StartTests) needs a program that has never run, so it runs on its own; arguments given
# here go to one run of the runner instead (e.g. -class Tests.UpdaterTests).
set -o pipefail
cd "$(dirname "$0")"
root=$PWD
dotnet build tests/Tests.vbproj -nologo -v q -clp:ErrorsOnly || exit 1
export MONO_IOMAP=all
# The task scheduler stand-in, found on PATH as Windows finds schtasks.exe.
export PATH="$root/stubs/schtasks:$PATH"
# The printer the reports print on: CUPS with cups-pdf's queue "PDF" as the default printer, which writes
# each job as a PDF into ~/PDF. Mono reads the printers when a window with a PrintDocument is made, so this
# comes before any test; Mono's printing draws a hundredth of an inch as a point, and US Legal paper holds
# a whole report sheet.
if ! lpstat -r | grep -q "scheduler is running"; then
  cupsd -f & trap "kill $!" EXIT
  for i in $(seq 50); do lpstat -r | grep -q "scheduler is running" && break; sleep 0.2; done
fi
lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd -o PageSize=Legal 2>/dev/null && lpadmin -d PDF
cd bin
log="$PWD/test.log"
: > "$log"
run() {
  export XDG_CONFIG_HOME="$(mktemp -d)" XDG_DATA_HOME="$(mktemp -d)" SCHTASKS_DIR="$(mktemp -d)"
  # The update server stand-in's port: Mono reads http_proxy once, at the first web request.
  export http_proxy="http://127.0.0.1:$(python3 -c 'import socket; s=socket.socket(); s.bind(("127.0.0.1", 0)); print(s.getsockname()[1])')"
  timeout -k 10 1500 xvfb-run -a -s "-screen 0 1280x1024x24" mono xunit.console.exe Tests.dll -noappdomain -parallel none "$@" 2>&1 | tee -a "$log"
}
# Mono may end the runner with an error while it cleans up after its summary, so the summaries decide.
if [ $# -gt 0 ]; then
  expected=1; run "$@"
else
  expected=2; run -noclass Tests.StartTests; run -class Tests.StartTests
fi
passed=0 failed=0 skipped=0 runs=0
while read -r total errors fails skips; do
  runs=$((runs + 1))
  passed=$((passed + total - errors - fails - skips)); failed=$((failed + errors + fails)); skipped=$((skipped + skips))
done < <(grep -E "Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+, Skipped: [0-9]+" "$log" | sed -E 's/.*Total: ([0-9]+), Errors: ([0-9]+), Failed: ([0-9]+), Skipped: ([0-9]+).*/\1 \2 \3 \4/')
[ "$runs" -lt "$expected" ] && failed=$((failed + expected - runs))
echo "$passed passed, $failed failed, $skipped skipped"
[ "$failed" -eq 0 ]
