#!/usr/bin/env bash
# Builds SK5122 and runs its xunit tests under Mono, on Xvfb where no display is set.
# Installs Debian's packages that the tests need when they are missing.
set -eo pipefail
cd "$(dirname "$0")/.."
if ! command -v mono >/dev/null || ! command -v xvfb-run >/dev/null || ! fc-list | grep -q IPAGothic; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq mono-devel libmono-system-windows-forms4.0-cil xvfb xauth fonts-ipafont-gothic
fi
dotnet build tests/SK5122.Tests.vbproj -nologo -v q
runner="$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"
export MONO_IOMAP=all
export FONTCONFIG_FILE="$PWD/fonts.conf"
xvfb=()
[ -n "${DISPLAY:-}" ] || xvfb=(xvfb-run -a -s "-screen 0 1280x1024x24")
log=$(mktemp)
status=0
"${xvfb[@]}" mono "$runner" tests/bin/Debug/net48/SK5122.Tests.dll -parallel none 2>&1 | tee "$log" || status=$?
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' "$log" |
  while read -r total errors failed skipped; do
    echo "$((total - errors - failed - skipped)) passed, $((errors + failed)) failed, $skipped skipped"
  done
rm -f "$log"
exit $status
