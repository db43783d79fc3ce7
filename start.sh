#!/usr/bin/env bash
# Starts the program against the SQL Server stand-in: builds both, starts the stand-in with the
# sample data (or the data file given as the first argument) on the Data Source of CS_Src, starts
# the program and stops the stand-in when the window closes.
set -e
cd "$(dirname "$0")"
dotnet build src -v q -nologo
dotnet build stubs/SerwerSql -v q -nologo
program=src/bin/Debug/net48/ImportDokMag.exe
zrodlo=$(sed -n 's/.*connectionString="Data Source=\([^;"]*\).*/\1/p' "$program.config")
mono stubs/SerwerSql/bin/Debug/net48/SerwerSql.exe "${1:-stubs/dane.xml}" "$zrodlo" &
serwer=$!
trap 'kill $serwer' EXIT
sleep 1
mono "$program"
