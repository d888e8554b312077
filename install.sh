#!/usr/bin/env bash
# Installs the Debian packages that the build, the start and the tests use.
set -e
apt-get update
DEBIAN_FRONTEND=noninteractive apt-get install -y --no-install-recommends \
  mono-runtime mono-fastcgi-server4 libmono-system-web4.0-cil libmono-system-web-extensions4.0-cil \
  libmono-system-data4.0-cil nginx-light postgresql-15 llvm-14 curl chromium
