#!/bin/bash
# ビルドして全テストを動かす (テストの一つのコマンド)。
#   MariaDB (scripts/db.sh) と Xvfb が動いていなければ起動し、db/ を読み込み直す。
#   dotnet test (net48 のテストは PATH 上の mono で動く) を DISPLAY の上で動かす。
#   最後の行に "N passed, N failed" を出す (ビルドや起動の失敗は 1 failed と数える)。失敗があれば終了コード 1。
ROOT=$(cd "$(dirname "$0")/.." && pwd)
cd "$ROOT"
fail() { echo "$1" >&2; echo "0 passed, 1 failed"; exit 1; }

dotnet build HospitalRecords.sln -nologo -v q -clp:ErrorsOnly || fail "build failed"
scripts/db.sh --reload || fail "database failed"

XVFB_PID=
if [ -z "$DISPLAY" ] || ! [ -e "/tmp/.X11-unix/X${DISPLAY#:}" ]; then
  exec 3<> <(:)
  Xvfb -displayfd 3 -screen 0 1280x1024x24 -nolisten tcp >/dev/null 2>&1 &
  XVFB_PID=$!
  read -r -t 10 N <&3 || fail "Xvfb failed"
  export DISPLAY=:$N
fi
trap '[ -n "$XVFB_PID" ] && kill $XVFB_PID' EXIT

export MONO_IOMAP=all
export FONTCONFIG_FILE="$ROOT/scripts/fonts.conf"
export LANG=ja_JP.UTF-8 DOTNET_CLI_UI_LANGUAGE=en  # プログラムは日本語 Windows と同じ文化 (短い日付 yyyy/MM/dd)、dotnet の出力は英語のまま
OUT=$(mktemp)
timeout 1800 dotnet test tests/Tests.vbproj --no-build -nologo 2>&1 | tee "$OUT"
SUMMARY=$(grep -E "^(Passed|Failed)!" "$OUT" | tail -1)
rm -f "$OUT"
[ -n "$SUMMARY" ] || fail "test run failed"
P=$(echo "$SUMMARY" | sed -E 's/.*Passed: *([0-9]+).*/\1/')
F=$(echo "$SUMMARY" | sed -E 's/.*Failed: *([0-9]+),.*/\1/')
echo "$P passed, $F failed"
[ "$F" = 0 ]
