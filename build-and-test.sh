#!/usr/bin/env bash
# Builds every project of MobileAdmin.sln and runs the xunit tests under mono inside xvfb-run,
# against a test database loaded afresh from db/ (MOBILEADMIN_TEST_DB, default mobileadmin_test).
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
dotnet build MobileAdmin.sln -c Release -nologo -v quiet
db=${MOBILEADMIN_TEST_DB:-mobileadmin_test}
bash db/load.sh --fresh "$db"
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
MOBILEADMIN_TEST_DB=$db xvfb-run -a mono "$packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe" \
  tests/MobileAdmin.Tests/bin/Release/net48/MobileAdmin.Tests.dll -parallel none
