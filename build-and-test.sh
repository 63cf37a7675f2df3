#!/usr/bin/env bash
# Builds every project of MobileAdmin.sln and runs the xunit tests under mono inside xvfb-run,
# against a test database loaded afresh from db/.
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
dotnet build MobileAdmin.sln -c Release -nologo -v quiet
bash db/load.sh --fresh mobileadmin_test
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
MOBILEADMIN_TEST_DB=mobileadmin_test xvfb-run -a mono "$packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe" \
  tests/MobileAdmin.Tests/bin/Release/net48/MobileAdmin.Tests.dll -parallel none
