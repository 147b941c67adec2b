#!/bin/bash
# MEN を起動する: scripts/start-men.sh [引数…]
#   引数なし            : メニューから (患者番号の入力から)
#   MEN010F010 患者番号 : 他システムから、その患者で MEN010F010 を開く
#   MEN140F010          : 参照のみの MEN010F010
# ビルドし、MariaDB が動いていなければ起動する (データベースが無ければ db/ を読み込む)。
# DISPLAY があればそこに、無ければ xvfb-run の画面に出す。
ROOT=$(cd "$(dirname "$0")/.." && pwd)
cd "$ROOT"
dotnet build 001_MEN/src/MEN.vbproj -nologo -v q -clp:ErrorsOnly || exit 1
scripts/db.sh || exit 1
cd 001_MEN/src/bin/Debug
export MONO_IOMAP=all
export FONTCONFIG_FILE="$ROOT/scripts/fonts.conf"
export LANG=ja_JP.UTF-8  # 日本語 Windows と同じ文化 (短い日付 yyyy/MM/dd)
if [ -n "$DISPLAY" ]; then
  exec mono MEN.exe "$@"
else
  exec xvfb-run -a mono MEN.exe "$@"
fi
