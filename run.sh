#!/usr/bin/env bash
# The suite's commands (see README.md):
#   bash run.sh test        installs what is needed, builds all, makes the test database and runs the tests
#   bash run.sh start 001   starts Config Injetor (002: Config BD, 003: GerenciamentoBD) in /tmp/gerenciamentobd/work
set -euo pipefail
cd "$(dirname "$0")"
here=$PWD
dados=/tmp/gerenciamentobd

setup() {
    if ! command -v mono >/dev/null || ! command -v isql-fb >/dev/null || ! command -v xvfb-run >/dev/null || ! command -v gcc >/dev/null; then
        apt-get update -q
        DEBIAN_FRONTEND=noninteractive apt-get install -y -q mono-complete xvfb xauth gcc firebird3.0-server firebird3.0-utils
    fi
    # The server on localhost:3050 with SYSDBA / masterkey, the login of 002_ConfigBD/src/App.config.
    resposta=$(echo "select 1 from rdb\$database;" | isql-fb -user SYSDBA -password masterkey -q localhost:employee 2>&1 || true)
    if [[ $resposta != *"I/O error"* ]]; then
        service firebird3.0 stop >/dev/null 2>&1 || true
        echo "create or alter user SYSDBA password 'masterkey' using plugin Srp; commit;" |
            isql-fb -user SYSDBA -q /var/lib/firebird/3.0/system/security3.fdb
        service firebird3.0 start
        sleep 2
    fi
    mkdir -p "$dados" && chmod 777 "$dados"
    dotnet build -v q -nologo "$here/tests/Tests.vbproj"
}

# A database made from schema.sql, where the server can write it.
banco() {
    if [ ! -f "$1" ] || [ "${2:-}" = novo ]; then
        rm -f "$1"
        echo "create database 'localhost:$1' user 'SYSDBA' password 'masterkey';" | isql-fb -q
        isql-fb -user SYSDBA -password masterkey -q "localhost:$1" -i "$here/schema.sql"
    fi
}

case "${1:-}" in
test)
    setup
    banco "$dados/TESTE.FDB" novo
    cd "$here/tests/bin/Debug/net48"
    xvfb-run -a mono "$HOME/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe" \
        Tests.dll -parallel none -noshadow | tee "$dados/testes.log"
    status=${PIPESTATUS[0]}
    sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' "$dados/testes.log" |
        { read -r total erros falhas puladas; echo "$((total - erros - falhas - puladas)) passed, $((erros + falhas)) failed, $puladas skipped"; }
    exit "$status"
    ;;
start)
    setup
    banco "$dados/GERENCIAMENTOBD.FDB"
    declare -A exe=([001]=001_ConfigInjetor/src/bin/Debug/net48/ConfigInjetor.exe
                    [002]=002_ConfigBD/src/bin/Debug/net48/ConfigBD.exe
                    [003]=003_GerenciamentoBD/src/bin/Debug/net48/GerenciamentoBD.exe)
    mkdir -p "$dados/work" && cd "$dados/work"
    echo "Database: $dados/GERENCIAMENTOBD.FDB (the path for Config BD); working folder: $PWD"
    if [ -n "${DISPLAY:-}" ]; then mono "$here/${exe[$2]}"; else xvfb-run -a mono "$here/${exe[$2]}"; fi
    ;;
*)
    sed -n '2,4p' "$0"
    exit 2
    ;;
esac
