#!/bin/bash
# Starts ZENLENO under Mono with every outside address pointed at the loopback stand-in stubs/VendorServices.
cd "$(dirname "$0")"
EXE=$(dotnet msbuild src/ZENLENO.vbproj -getProperty:TargetPath)
[ -f "$EXE" ] || dotnet build src/ZENLENO.vbproj || exit 1
[ -f stubs/ZENLENO_Server/bin/DB.zip ] || dotnet build stubs/ZENLENO_Server || exit 1
[ -f stubs/VendorServices/bin/VendorServices.exe ] || dotnet build stubs/VendorServices/VendorServices.vbproj || exit 1
PORT=18080
while (echo > /dev/tcp/127.0.0.1/$PORT) 2>/dev/null; do PORT=$((PORT + 1)); done
mono stubs/VendorServices/bin/VendorServices.exe $PORT "$PWD/stubs/ZENLENO_Server/bin/DB.zip" &
trap "kill $!" EXIT
U=http://127.0.0.1:$PORT
cat > "$(dirname "$EXE")/ZENLENO.local.config" <<END
<appSettings>
  <add key="LicenseServer" value="$U" />
  <add key="DBZipUrl" value="$U/zenleno/DB.zip" />
  <add key="ManualUrl" value="$U/ZENLENO_Manual.pdf" />
  <add key="ExcelTemplateUrl" value="$U/입력엑셀.xlsx" />
  <add key="PublicIPUrl" value="$U/ip" />
</appSettings>
END
cd "$(dirname "$EXE")"
export MONO_IOMAP=all
if [ -n "$DISPLAY" ]; then mono ZENLENO.exe; else xvfb-run -a -s "-screen 0 1600x1000x24" mono ZENLENO.exe; fi
