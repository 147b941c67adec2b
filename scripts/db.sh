#!/bin/bash
# 専用 MariaDB の起動と db/*.sql の読込
#   ポートは設定ファイル 000_XCM/src/ctlConfigData.xml の接続文字列 (Port=) から読む。
#   そのポートで応答するサーバーが無いときだけ、作業ツリーの .run/mariadb をデータフォルダにして起動する。
#   mrdb が無いとき、または --reload のとき、mrdb / bg2db / btgdb を作り直して db/*.sql を名前順に読み込む。
set -e
ROOT=$(cd "$(dirname "$0")/.." && pwd)
PORT=$(grep -o 'Port=[0-9]*' "$ROOT/000_XCM/src/ctlConfigData.xml" | cut -d= -f2)
RUN=$ROOT/.run/mariadb
SOCK=$RUN/mysqld.sock
CLI="mariadb --protocol=tcp -h127.0.0.1 -P$PORT -umr -pmr"

if ! $CLI -e 'SELECT 1' >/dev/null 2>&1; then
  mkdir -p "$RUN"
  if [ ! -d "$RUN/data/mysql" ]; then
    mariadb-install-db --no-defaults --datadir="$RUN/data" --user="$(id -un)" \
      --auth-root-authentication-method=socket >"$RUN/install.log" 2>&1
  fi
  setsid mariadbd --no-defaults --datadir="$RUN/data" --socket="$SOCK" --pid-file="$RUN/mysqld.pid" \
    --port="$PORT" --bind-address=127.0.0.1 --user="$(id -un)" --log-error="$RUN/error.log" \
    --lower-case-table-names=1 --character-set-server=utf8mb4 --collation-server=utf8mb4_general_ci \
    --innodb-strict-mode=0 --skip-log-bin </dev/null >/dev/null 2>&1 &
  for i in $(seq 1 60); do
    mariadb -S "$SOCK" -u"$(id -un)" -e 'SELECT 1' >/dev/null 2>&1 && break
    sleep 0.5
  done
  mariadb -S "$SOCK" -u"$(id -un)" -e "CREATE USER IF NOT EXISTS 'mr'@'127.0.0.1' IDENTIFIED BY 'mr';
    CREATE USER IF NOT EXISTS 'mr'@'localhost' IDENTIFIED BY 'mr';
    GRANT ALL ON *.* TO 'mr'@'127.0.0.1' WITH GRANT OPTION; GRANT ALL ON *.* TO 'mr'@'localhost' WITH GRANT OPTION;"
  echo "MariaDB started on 127.0.0.1:$PORT ($RUN)"
fi

# データベースを作り直して db/*.sql を読み込む
if [ "$1" != "--reload" ] && $CLI -e 'USE mrdb' >/dev/null 2>&1; then exit 0; fi
$CLI -e "DROP DATABASE IF EXISTS mrdb; DROP DATABASE IF EXISTS bg2db; DROP DATABASE IF EXISTS btgdb;
  CREATE DATABASE mrdb CHARACTER SET utf8mb4; CREATE DATABASE bg2db CHARACTER SET utf8mb4; CREATE DATABASE btgdb CHARACTER SET utf8mb4;"
for f in "$ROOT"/db/*.sql; do
  $CLI --default-character-set=utf8mb4 mrdb <"$f" || { echo "db load failed: $f" >&2; exit 1; }
done
echo "db loaded: $(ls "$ROOT"/db/*.sql | wc -l) files"
