# Sourced by test.sh and start.sh: installs what this Debian machine lacks and starts MariaDB.
missing=()
for package in mono-complete mariadb-server xvfb libgdiplus gcc; do
    dpkg -s "$package" >/dev/null 2>&1 || missing+=("$package")
done
if [ ${#missing[@]} -gt 0 ]; then
    apt-get update
    DEBIAN_FRONTEND=noninteractive apt-get install -y "${missing[@]}"
fi
mariadb-admin ping >/dev/null 2>&1 || service mariadb start
export MONO_IOMAP=all DOTNET_CLI_TELEMETRY_OPTOUT=1 DOTNET_NOLOGO=1
