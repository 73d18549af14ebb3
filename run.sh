#!/bin/sh
# ./run.sh test  : installs what is missing, starts MariaDB, loads the schema, builds, starts the site and runs the tests.
# ./run.sh start : the same without the tests (the schema is loaded only when the database is missing); prints the sign-in address.
set -e
cd "$(dirname "$0")"
missing=""
for package in mono-devel mono-fastcgi-server4 nginx mariadb-server llvm; do
    dpkg -s $package >/dev/null 2>&1 || missing="$missing $package"
done
if [ -n "$missing" ]; then
    apt-get update -qq && DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $missing
fi
mysqladmin ping >/dev/null 2>&1 || service mariadb start
if [ "$1" = test ] || ! mysql -e 'USE emr' 2>/dev/null; then mysql < src/Schema.sql; fi
dotnet build src
mkdir -p run
pkill -f 'nginx -p' || true
pkill -f fastcgi-mono-server4 || true
sleep 1
nohup fastcgi-mono-server4 /applications=/:"$PWD/site" /socket=tcp:127.0.0.1:9000 >run/fastcgi.log 2>&1 &
nginx -p "$PWD/" -c nginx.conf
until curl -sf -o /dev/null http://127.0.0.1:8080/SignIn.ashx; do sleep 1; done
if [ "$1" = test ]; then
    dotnet test tests
else
    echo "Sign in: http://127.0.0.1:8080/SignIn.ashx?DoCode=D001"
fi
