#!/usr/bin/env bash
# Builds every part (the test project references them all) and runs every test under Mono.
set -eo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
dotnet build -nologo -v q tests/Tests.vbproj
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
out=$(mktemp); xlog=$(mktemp); dfile=$(mktemp)
# The windows open on an Xvfb of their own; -displayfd lets it take a free display itself and
# say which once it takes connections. If the windows still find no display, its messages are
# shown and the run is made once more on a new one.
for try in 1 2; do
  : > "$dfile"
  Xvfb -displayfd 5 -screen 0 1280x1024x24 -nolisten tcp 5>"$dfile" 2>"$xlog" &
  xpid=$!
  until [ -s "$dfile" ] || ! kill -0 $xpid 2>/dev/null; do sleep 0.1; done
  export DISPLAY=":$(head -1 "$dfile")"
  set +e
  mono "$runner" tests/bin/Debug/net48/Tests.dll -parallel none | tee "$out"
  rc=${PIPESTATUS[0]}
  set -e
  kill $xpid 2>/dev/null && xstate=running || xstate=ended
  grep -q "Could not open display" "$out" || break
  echo "no display on $DISPLAY (Xvfb $xstate at the end); Xvfb said:"; cat "$xlog"
done
total=$(sed -n 's/.*Total: \([0-9]*\).*/\1/p' "$out" | tail -1)
failed=$(sed -n 's/.*Errors: \([0-9]*\), Failed: \([0-9]*\).*/\1 \2/p' "$out" | tail -1)
[ -n "$failed" ] || failed="0 ${total:-0}"
bad=$(( ${failed% *} + ${failed#* } ))
echo "$(( ${total:-0} - bad )) passed, $bad failed"
exit $rc
