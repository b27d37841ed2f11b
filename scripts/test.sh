#!/bin/bash
# The one command: installs what is missing, builds, starts the services the tests use, runs all
# tests under Mono and Xvfb, and stops the services again.
ROOT=$(cd "$(dirname "$0")/.." && pwd)
cd "$ROOT"
bash scripts/setup.sh || exit 1
bash scripts/build.sh || exit 1
# Services already running (a developer's) are used and left running.
stops=""
if ! (exec 3<>/dev/tcp/127.0.0.1/3306) 2>/dev/null; then bash scripts/mariadb.sh start || exit 1; stops="mariadb"; fi
if [ -f scripts/slapd.sh ] && ! (exec 3<>/dev/tcp/127.0.0.1/389) 2>/dev/null; then
  bash scripts/slapd.sh start || exit 1; stops="$stops slapd"
fi
trap 'for s in $stops; do bash scripts/$s.sh stop; done' EXIT

export MONO_IOMAP=all PATH="$ROOT/stubs/bin:$PATH"
RUNNER="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
passed=0; failed=0; status=0
for proj in tests/*/*.vbproj; do
  name=$(basename "$proj" .vbproj)
  dll="$(dirname "$proj")/bin/Debug/net48/$name.dll"
  export MONO_REGISTRY_PATH=$(mktemp -d) HOME=$(mktemp -d)
  # A suite whose X server could not be reached (seen now and then at a suite's first test) runs
  # once more; any other failure stands.
  for try in 1 2; do
    st=0; out=$(cd "$(dirname "$dll")" && xvfb-run -a mono "$RUNNER" "$name.dll" 2>&1) || st=1
    echo "$out" | grep -q "Could not open display" || break
  done
  [ $st -eq 0 ] || status=1
  echo "$out"
  line=$(echo "$out" | grep -E "^ +$name +Total:")
  total=$(echo "$line" | sed -E 's/.*Total: ([0-9]+).*/\1/'); bad=$(echo "$line" | sed -E 's/.*Failed: ([0-9]+).*/\1/')
  errs=$(echo "$line" | sed -E 's/.*Errors: ([0-9]+).*/\1/')
  [ -z "$line" ] && { status=1; continue; }
  passed=$((passed + total - bad - errs)); failed=$((failed + bad + errs))
done
echo "$passed passed, $failed failed"
[ "$failed" -eq 0 ] && exit $status || exit 1
