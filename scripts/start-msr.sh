#!/bin/bash
# MSR を起動する: scripts/start-msr.sh [/user:利用者ID] 画面ID 検索番号
#   MSR100F010 検索番号 : 検索結果一覧 (補足項目１)
#   MSR110F010 検索番号 : 検索結果一覧 (補足項目２)
# ビルドし、MariaDB が動いていなければ起動する (データベースが無ければ db/ を読み込む)。
# DISPLAY があればそこに、無ければ xvfb-run の画面に出す。
ROOT=$(cd "$(dirname "$0")/.." && pwd)
cd "$ROOT"
dotnet build 002_MSR/src/MSR.vbproj -nologo -v q -clp:ErrorsOnly || exit 1
scripts/db.sh || exit 1
cd 002_MSR/src/bin/Debug
export MONO_IOMAP=all
export FONTCONFIG_FILE="$ROOT/scripts/fonts.conf"
export LANG=ja_JP.UTF-8  # 日本語 Windows と同じ文化 (短い日付 yyyy/MM/dd)
if [ -n "$DISPLAY" ]; then
  exec mono MSR.exe "$@"
else
  exec xvfb-run -a mono MSR.exe "$@"
fi
