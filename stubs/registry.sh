#!/bin/sh
# Stand-in for the part of the Windows registry that the about window reads. Mono keeps
# HKEY_LOCAL_MACHINE under $MONO_REGISTRY_PATH/LocalMachine; this makes the key
# HARDWARE\DESCRIPTION\System\CentralProcessor\0 there, with its value ~MHz taken from this
# machine's /proc/cpuinfo, or no value where the machine does not say. The start and test
# commands run it before the program starts.
key="$MONO_REGISTRY_PATH/LocalMachine/hardware/description/system/centralprocessor/0"
mkdir -p "$key"
mhz=$(awk -F: '/^cpu MHz/ { printf "%d", $2; exit }' /proc/cpuinfo 2>/dev/null)
{
    echo "<values>"
    [ -n "$mhz" ] && echo "<value name=\"~MHz\" type=\"int\">$mhz</value>"
    echo "</values>"
} > "$key/values.xml"
