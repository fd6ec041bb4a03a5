#!/usr/bin/env bash
# Builds and starts the site and the Active Directory stand-in, and keeps them running until Ctrl-C.
set -euo pipefail
source "$(dirname "$0")/scripts/site.sh"

install_packages
build_site
trap stop_site EXIT
trap 'exit 0' INT TERM
start_site
echo "The setup wizard answers at $site_page"
echo "Sign in as corpdomain\\jsmith with the password Summer-2026!"
echo "Press Ctrl-C to stop."
while sleep 1; do :; done
