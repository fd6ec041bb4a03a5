#!/usr/bin/env bash
# Builds and starts the site and the Active Directory stand-in, runs the tests, and stops them again.
set -euo pipefail
source "$(dirname "$0")/scripts/site.sh"

install_packages
build_site
trap stop_site EXIT
start_site
dotnet test "$root/tests/Tests.vbproj" -nologo
