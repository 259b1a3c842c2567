#!/usr/bin/env bash
# Compila los tres programas y sus pruebas y ejecuta todas las pruebas (NUnit) bajo Xvfb.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build Suite.sln -nologo -v quiet
runner=$(ls ~/.nuget/packages/nunit.consolerunner/3.16.3/tools/nunit3-console.exe)
MONO_IOMAP=all xvfb-run -a mono "$runner" --noresult --agents=1 --labels=Before tests/*.Tests/bin/Debug/net48/*.Tests.dll
