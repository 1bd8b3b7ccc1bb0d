#!/bin/bash
# Starts the program with its stand-ins: the SQL Server stand-in (interface database "Interface" and ERP
# database "Erp"), the NetSuite stand-in (stubs/NetSuite/sample-data.xml) and, for the window, the MYOB
# AccountRight and MYOB Advanced stand-ins and a declared scanner; settings.xml is pointed at them (the old
# one is kept in $RUN and put back on stop). Build first: dotnet build Valtatia.sln
#   bash run.sh window                      opens the window (under xvfb-run when there is no DISPLAY); closing it stops the rest
#   bash run.sh service [SQLPORT] [NSPORT]  starts ValtatiaAIService under mono-service
#   bash run.sh stop                        stops the service, then the stand-ins
# SCHEDULE="hh:mm AM" sets the daily customer/supplier download time (default 11:00 PM).
# The log is written to "/usr/share/Valtatia/Accounting Interface/Logs"; the run's files are in $RUN.
set -e
ROOT=$(cd "$(dirname "$0")" && pwd)
RUN=${RUN:-/tmp/valtatia-run}
SETTINGS="/usr/share/Valtatia/Accounting Interface/settings.xml"
export MONO_IOMAP=all
# The program keeps dates as text in the day-first (Australian) form, e.g. the last customer/supplier sync.
export LANG=en_AU.UTF-8

if [ "$1" = stop ]; then
    [ -f "$RUN/service.lock" ] && kill "$(cat "$RUN/service.lock")" 2>/dev/null || true
    for _ in $(seq 50); do [ -f "$RUN/service.lock" ] || break; sleep 0.2; done
    for p in "$RUN"/*.pid; do [ -f "$p" ] && kill "$(cat "$p")" 2>/dev/null; rm -f "$p"; done
    if [ -f "$RUN/settings.kept" ]; then mv "$RUN/settings.kept" "$SETTINGS"; elif [ -f "$RUN/settings.none" ]; then rm -f "$SETTINGS" "$RUN/settings.none"; fi
    exit 0
fi

MODE=${1:-service}
SQLPORT=${2:-14390}
NSPORT=${3:-14391}
mkdir -p "$RUN" "$(dirname "$SETTINGS")"
dotnet "$ROOT/stubs/SqlServer/bin/Debug/net10.0/SqlServerStandIn.dll" "$SQLPORT" "$RUN/data" \
    --schema "Interface=$ROOT/001_ValtatiaAIManager/src/Database/InterfaceDatabase.sql" \
    --schema "Erp=$ROOT/stubs/SqlServer/ErpDatabase.sql" --schema "Erp=$ROOT/stubs/ACELibrary/ErpTables.sql" > "$RUN/sql.log" 2>&1 &
echo $! > "$RUN/sql.pid"
dotnet "$ROOT/stubs/NetSuite/bin/Debug/net10.0/NetSuite.dll" --port "$NSPORT" --data "$ROOT/stubs/NetSuite/sample-data.xml" > "$RUN/netsuite.log" 2>&1 &
echo $! > "$RUN/netsuite.pid"
PORTS="$SQLPORT $NSPORT"
if [ "$MODE" = window ]; then
    dotnet "$ROOT/stubs/MyobAccountRight/bin/Debug/net10.0/MyobAccountRight.dll" 14350 "$ROOT/stubs/MyobAccountRight/sample-data.json" > "$RUN/myob.log" 2>&1 &
    echo $! > "$RUN/myob.pid"
    bash "$ROOT/stubs/MyobAdvanced/trust-cert.sh" > /dev/null
    dotnet "$ROOT/stubs/MyobAdvanced/bin/Debug/net10.0/MyobAdvanced.dll" --port 14360 --user admin --password admin --company Demo --branch WA \
        --data "$ROOT/stubs/MyobAdvanced/sample-data.xml" > "$RUN/myobadv.log" 2>&1 &
    echo $! > "$RUN/myobadv.pid"
    # One scanner for the POS for .NET stand-in: each line appended to $RUN/scans.txt is a scan.
    echo "Scanner|StandInScanner|$RUN/scans.txt" > "$RUN/pos-devices.txt"
    export POS_DEVICES_FILE="$RUN/pos-devices.txt"
    PORTS="$PORTS 14350 14360"
fi
for port in $PORTS; do until (exec 3<>/dev/tcp/127.0.0.1/$port) 2>/dev/null; do sleep 0.2; done; done

if [ -f "$RUN/settings.kept" ] || [ -f "$RUN/settings.none" ]; then :; elif [ -f "$SETTINGS" ]; then cp "$SETTINGS" "$RUN/settings.kept"; else touch "$RUN/settings.none"; fi
cat > "$SETTINGS" <<EOF
<?xml version="1.0"?>
<clsSettings xmlns:xsi="http://www.w3.org/2001/XMLSchema-instance" xmlns:xsd="http://www.w3.org/2001/XMLSchema">
  <SQLServerName>127.0.0.1,$SQLPORT</SQLServerName><SQLDBName>Interface</SQLDBName><SQLUseWindowAuth>false</SQLUseWindowAuth>
  <SQLUserName>sa</SQLUserName><SQLUserPass>StandIn1</SQLUserPass>
  <INTFUseBrivoRixNetSuite>true</INTFUseBrivoRixNetSuite><SyncServiceIntervalInSeconds>5</SyncServiceIntervalInSeconds>
  <NSApiUrl>http://127.0.0.1:$NSPORT/services/NetSuitePort_2018_2</NSApiUrl><NSUseTBA>true</NSUseTBA>
  <NSConsumerKey>ck</NSConsumerKey><NSConsumerSecret>cs</NSConsumerSecret><NSTokenID>tk</NSTokenID><NSTokenSecret>ts</NSTokenSecret>
  <NSAccountID>TSTDRV1</NSAccountID>
  <SQLServerNameBrivoRix>127.0.0.1,$SQLPORT</SQLServerNameBrivoRix><SQLDBNameBrivoRix>Erp</SQLDBNameBrivoRix>
  <SQLUseWindowAuthBrivoRix>false</SQLUseWindowAuthBrivoRix><SQLUserNameBrivoRix>sa</SQLUserNameBrivoRix><SQLUserPassBrivoRix>StandIn1</SQLUserPassBrivoRix>
  <SMUserName>Admin</SMUserName><ScheduleTimeCustomerSupplier>${SCHEDULE:-11:00 PM}</ScheduleTimeCustomerSupplier>
  <MYOBLocalApiUrl>http://127.0.0.1:14350/accountright</MYOBLocalApiUrl><MYOBPassword></MYOBPassword>
  <MYOBAuthUrl>http://127.0.0.1:14350/oauth2</MYOBAuthUrl><MYOBCloudApiUrl>http://127.0.0.1:14350/accountright</MYOBCloudApiUrl>
  <MyobAdvWSEndpointURL>https://127.0.0.1:14360/entity/Manufacturing/18.100.001</MyobAdvWSEndpointURL>
  <MyobAdvAPIUsername>admin</MyobAdvAPIUsername><MyobAdvAPIPass>admin</MyobAdvAPIPass><MyobAdvCompanyName>Demo</MyobAdvCompanyName>
</clsSettings>
EOF

# The proxy asks the address in its config (My.Settings) for the account's data center.
if [ "$MODE" = window ]; then BIN="$ROOT/001_ValtatiaAIManager/src/bin/Debug/net48"; EXE=ValtatiaAIManager.exe
else BIN="$ROOT/001_ValtatiaAIManager/ServiceHost/bin/Debug/net48"; EXE=ValtatiaAIServiceHost.exe; fi
sed -i "s#<value>https\?://[^<]*/services/NetSuitePort_2018_2</value>#<value>http://127.0.0.1:$NSPORT/services/NetSuitePort_2018_2</value>#" "$BIN/$EXE.config"
if [ "$MODE" = window ]; then
    trap 'bash "$ROOT/run.sh" stop' EXIT
    if [ -n "$DISPLAY" ]; then (cd "$BIN" && mono "$EXE"); else (cd "$BIN" && xvfb-run -a mono "$EXE"); fi
    exit 0
fi
mono-service -l:"$RUN/service.lock" -d:"$BIN" "$EXE"
echo "service started (pid $(cat "$RUN/service.lock" 2>/dev/null)); log in $(dirname "$SETTINGS")/Logs"
