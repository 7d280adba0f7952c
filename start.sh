#!/usr/bin/env bash
# Builds SecureLock and starts it on the current X display, with the stand-in of the vendor's web
# server (stubs/VendorWeb) as its HTTP proxy; the stand-in stops when the program ends.
set -e
cd "$(dirname "$0")"
dotnet build src/SecureLock.vbproj -nologo -v q
dotnet build stubs/VendorWeb/VendorWeb.vbproj -nologo -v q
mono stubs/VendorWeb/bin/Debug/net48/VendorWeb.exe 8642 stubs/VendorWeb/www &
web=$!
trap 'kill $web' EXIT
http_proxy=http://127.0.0.1:8642 MONO_IOMAP=all mono src/bin/Debug/net48/SecureLock.exe
