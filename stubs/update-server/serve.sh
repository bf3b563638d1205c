#!/usr/bin/env bash
# Stand-in for the update server, which cannot be had here. root/ is laid out as the URLs in
# frm_update expect: a page at the root and downloads/ADUpdates/<ADVersion>/ with version.txt
# and bin.zip. bin.zip is built from the files in sample/, then root/ is served by python3's
# static file server (HEAD and GET) on 127.0.0.1 port 80.
set -e
cd "$(dirname "$0")"
python3 -m zipfile -c root/downloads/ADUpdates/8/bin.zip sample/*
exec python3 -m http.server 80 --bind 127.0.0.1 --directory root
