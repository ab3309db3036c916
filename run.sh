#!/usr/bin/env bash
# ./run.sh test            builds everything and runs the tests
# ./run.sh example [args]  builds and starts the example host (see README.md)
# Both start MariaDB when it is not running and load the host tables' stand-in (stubs/hosttables.sql).
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
export OBSATRO_CONNECTION="${OBSATRO_CONNECTION:-Server=localhost;Database=CS2002;Uid=obsatro;Pwd=obsatro;CharSet=utf8mb4;SslMode=None}"

mysqladmin ping >/dev/null 2>&1 || service mariadb start
mysql < stubs/hosttables.sql
for host in localhost 127.0.0.1; do
  mysql -e "CREATE USER IF NOT EXISTS 'obsatro'@'$host' IDENTIFIED BY 'obsatro';
            GRANT ALL ON CS2002.* TO 'obsatro'@'$host'; GRANT ALL ON emr.* TO 'obsatro'@'$host';"
done

case "${1:-test}" in
  test)
    xvfb-run -a dotnet test obsaTro.sln ;;
  example)
    shift
    dotnet build example/Example.vbproj -v q -nologo
    if [ -n "${DISPLAY:-}" ]; then mono example/bin/Debug/net48/Example.exe "$@"
    else xvfb-run -a mono example/bin/Debug/net48/Example.exe "$@"; fi ;;
  *) echo "usage: ./run.sh test | ./run.sh example [info CHART YYYYMMDD] [--admission]" >&2; exit 2 ;;
esac
