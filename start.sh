#!/usr/bin/env bash
# Starts EvraVo on this machine: MariaDB (and a PDF printer) when not running, the program's
# database user, the stand-in host and update-server schemas, the settings beside the exe, then
# EvraVo.exe under Mono.   bash start.sh          build if needed and run the program
#                          bash start.sh --test   build and run the tests instead
set -e
cd "$(dirname "$0")"
DBUSER=evravo DBPASS=evravo
export LANG=ko_KR.UTF-8 MONO_IOMAP=all
if ! mysqladmin -uroot status >/dev/null 2>&1; then
  (service mariadb start || service mysql start) >/dev/null
fi
mysql -uroot -e "CREATE USER IF NOT EXISTS '$DBUSER'@'localhost' IDENTIFIED BY '$DBPASS';
  CREATE USER IF NOT EXISTS '$DBUSER'@'%' IDENTIFIED BY '$DBPASS';
  GRANT ALL ON *.* TO '$DBUSER'@'localhost'; GRANT ALL ON *.* TO '$DBUSER'@'%';
  SET GLOBAL sql_mode = '';"
mysql -uroot < stubs/host/cs2002.sql
mysql -uroot < stubs/host/cpm.sql
SANGHO=${EVRAVO_SANGHO:-요양병원}
# The host program keeps the hospital's name in its setup table; the main window's title reads it.
mysql -uroot cs2002 -e "INSERT IGNORE INTO setup (su_kwamok, su_no, su_value) VALUES ('00', '001', '$SANGHO')"
if command -v lpadmin >/dev/null; then
  pgrep -x cupsd >/dev/null || service cups start >/dev/null 2>&1 || true
  lpstat -d 2>/dev/null | grep -q PDF || { lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd && lpadmin -d PDF; } || true
fi
run() { if [ -n "$DISPLAY" ]; then "$@"; else xvfb-run -a -s "-screen 0 1600x1000x24" "$@"; fi; }
if [ "$1" = "--test" ]; then
  DOTNET_CLI_UI_LANGUAGE=en run dotnet test galriVan.sln
  exit
fi
BIN=src/bin/Debug/net48
[ -f $BIN/EvraVo.exe ] || dotnet build src/galriVan.vbproj
cat > $BIN/EvraVo.ini <<INI
Server=127.0.0.1
Port=3306
UserID=$DBUSER
DbPassword=$DBPASS
DBDir=cs2002
UserDir=127.0.0.1
SitePassword=${EVRAVO_SITE_PASSWORD:-ADMIN1234}
DBEtc=
Setup118=
Setup199=
SangHo=$SANGHO
INI
sed -i -e 's#<value>203.0.113.10</value>#<value>127.0.0.1</value>#' -e 's#<value>3108</value>#<value>3306</value>#' \
  -e 's#<value>root</value>#<value>'$DBUSER'</value>#' -e 's#<value>YOUR_DB_PASSWORD</value>#<value>'$DBPASS'</value>#' $BIN/EvraVo.exe.config
cd $BIN && run mono EvraVo.exe
