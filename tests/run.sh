#!/usr/bin/env bash
# Installs what is missing (Debian's packages, NuGet), builds and runs all the tests under Mono in Xvfb.
set -euo pipefail
cd "$(dirname "$0")/.."
dpkg -s mono-devel libmono-system-windows-forms4.0-cil xvfb xauth >/dev/null 2>&1 || {
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq --no-install-recommends mono-devel libmono-system-windows-forms4.0-cil xvfb xauth
}
dotnet build tests/Pro2View.Tests/Pro2View.Tests.vbproj
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
xvfb-run -a mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" tests/Pro2View.Tests/bin/Debug/net48/Pro2View.Tests.dll
