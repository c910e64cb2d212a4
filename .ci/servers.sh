#!/usr/bin/env bash
# Starts the servers the program talks to over HTTP (as root, after the build):
# out/SmsGateway.exe (stubs/SmsGateway) answers the SMS gateway at sms.c8686.com and serves the update server's
# files (stubs/UpdateServer) at update.example, both on port 80 of the address /etc/hosts gives these names.
set -euo pipefail
cd "$(dirname "$0")/.."
for host in sms.c8686.com update.example; do
  grep -qE "[[:space:]]$host([[:space:]]|\$)" /etc/hosts || echo "127.0.0.1 $host" >> /etc/hosts
done
# The update server's new MkData.mdb (listed in ServerVer.dll): the schema file plus one column the shop's lacks,
# made here (not kept in git) in the Access stand-in's format, an SQLite file.
files=stubs/UpdateServer/huangjingbanUpdate/Files
t="$files/MkData.mdb.$$"
sqlite3 -bail "$t" ".read 002_LanlaLin/src/MkData.sql" "ALTER TABLE MEMBER ADD COLUMN WEIXIN_NO TEXT;" && mv -f "$t" "$files/MkData.mdb"
answers() { curl -s -o /dev/null -f http://update.example/huangjingbanUpdate/ServerVer.dll; }
if ! answers; then
  (cd out && MONO_IOMAP=all nohup setsid mono SmsGateway.exe "$PWD/../stubs/UpdateServer" >SmsGateway.log 2>&1 &)
  for i in $(seq 1 30); do answers && break; sleep 1; done
  answers || { cat out/SmsGateway.log; exit 1; }
fi
echo "servers.sh: SMS gateway and update server answer on port 80"
