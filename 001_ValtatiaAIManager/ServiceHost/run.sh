#!/bin/bash
# Starts ValtatiaAIService under mono-service with its stand-ins: the SQL Server stand-in (interface
# database "Interface" and ERP database "Erp"), the NetSuite stand-in (stubs/NetSuite/sample-data.xml),
# and a settings.xml pointing the service at them (the old one is kept in $RUN and put back on stop).
#   bash 001_ValtatiaAIManager/ServiceHost/run.sh [SQLPORT] [NSPORT]   start (after dotnet build Valtatia.sln)
#   bash 001_ValtatiaAIManager/ServiceHost/run.sh stop                 stop the service, then the stand-ins
# SCHEDULE="hh:mm AM" sets the daily customer/supplier download time (default 11:00 PM).
# The log is written to "/usr/share/Valtatia/Accounting Interface/Logs"; the run's files are in $RUN.
set -e
ROOT=$(cd "$(dirname "$0")/../.." && pwd)
RUN=${RUN:-/tmp/valtatia-service}
SETTINGS="/usr/share/Valtatia/Accounting Interface/settings.xml"
export MONO_IOMAP=all

if [ "$1" = stop ]; then
    [ -f "$RUN/service.lock" ] && kill "$(cat "$RUN/service.lock")" 2>/dev/null || true
    for _ in $(seq 50); do [ -f "$RUN/service.lock" ] || break; sleep 0.2; done
    for p in "$RUN"/*.pid; do [ -f "$p" ] && kill "$(cat "$p")" 2>/dev/null; rm -f "$p"; done
    if [ -f "$RUN/settings.kept" ]; then mv "$RUN/settings.kept" "$SETTINGS"; elif [ -f "$RUN/settings.none" ]; then rm -f "$SETTINGS" "$RUN/settings.none"; fi
    exit 0
fi

SQLPORT=${1:-14390}
NSPORT=${2:-14391}
mkdir -p "$RUN" "$(dirname "$SETTINGS")"
dotnet "$ROOT/stubs/SqlServer/bin/Debug/net10.0/SqlServerStandIn.dll" "$SQLPORT" "$RUN/data" \
    --schema "Interface=$ROOT/001_ValtatiaAIManager/src/Database/InterfaceDatabase.sql" \
    --schema "Erp=$ROOT/stubs/SqlServer/ErpDatabase.sql" --schema "Erp=$ROOT/stubs/ACELibrary/ErpTables.sql" > "$RUN/sql.log" 2>&1 &
echo $! > "$RUN/sql.pid"
dotnet "$ROOT/stubs/NetSuite/bin/Debug/net10.0/NetSuite.dll" --port "$NSPORT" --data "$ROOT/stubs/NetSuite/sample-data.xml" > "$RUN/netsuite.log" 2>&1 &
echo $! > "$RUN/netsuite.pid"
until (exec 3<>/dev/tcp/127.0.0.1/$SQLPORT) 2>/dev/null && (exec 3<>/dev/tcp/127.0.0.1/$NSPORT) 2>/dev/null; do sleep 0.2; done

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
</clsSettings>
EOF

# The proxy asks the address in its config (My.Settings) for the account's data center.
BIN="$ROOT/001_ValtatiaAIManager/ServiceHost/bin/Debug/net48"
sed -i "s#<value>https\?://[^<]*/services/NetSuitePort_2018_2</value>#<value>http://127.0.0.1:$NSPORT/services/NetSuitePort_2018_2</value>#" "$BIN/ValtatiaAIServiceHost.exe.config"
mono-service -l:"$RUN/service.lock" -d:"$BIN" ValtatiaAIServiceHost.exe
echo "service started (pid $(cat "$RUN/service.lock" 2>/dev/null)); log in $(dirname "$SETTINGS")/Logs"
