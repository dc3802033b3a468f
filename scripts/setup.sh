#!/usr/bin/env bash
# Installs what MT1005 needs on a Debian machine, starts PostgreSQL (the Oracle server's
# replacement) and CUPS with a PDF queue (the printer's replacement), and loads the schema
# with its sample data. Run as root from the checkout.
set -euo pipefail
cd "$(dirname "$0")/.."
PKGS="mono-devel xvfb xauth openbox fonts-ipafont-gothic postgresql cups printer-driver-cups-pdf poppler-utils"
if ! dpkg -s $PKGS >/dev/null 2>&1; then
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $PKGS >/dev/null
fi
# PostgreSQL: role and database mt1005 on 127.0.0.1, as the settings file names them.
pg_ctlcluster 15 main start 2>/dev/null || true
for i in $(seq 30); do pg_isready -q -h 127.0.0.1 && break; sleep 1; done
su postgres -c "psql -q -tc \"SELECT 1 FROM pg_roles WHERE rolname='mt1005'\"" | grep -q 1 ||
    su postgres -c "psql -q -c \"CREATE ROLE mt1005 LOGIN PASSWORD 'mt1005'\""
su postgres -c "psql -q -tc \"SELECT 1 FROM pg_database WHERE datname='mt1005'\"" | grep -q 1 ||
    su postgres -c "psql -q -c 'CREATE DATABASE mt1005 OWNER mt1005'"
PGPASSWORD=mt1005 psql -q -h 127.0.0.1 -U mt1005 -d mt1005 -v ON_ERROR_STOP=1 -f src/DB/MT1005.sql 2>&1 | grep -v NOTICE || true
# CUPS with a cups-pdf queue named PDF as the default printer.
if ! pgrep -x cupsd >/dev/null; then cupsd; sleep 2; fi
if ! lpstat -p PDF >/dev/null 2>&1; then
    lpadmin -p PDF -v cups-pdf:/ -E -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
fi
lpadmin -d PDF
