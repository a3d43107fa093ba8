#!/bin/sh
# Part of the stand-in clock (stubs/Clock): lets Mono's SerialPort open a pseudo-terminal. Open sets
# DTR and RTS through MonoPosixHelper's set_signal, whose modem-line ioctl a pty refuses
# ("Inappropriate ioctl for device"). A pty has no modem lines and ClockPIC uses no handshake, so
# this writes a copy of Mono's config that maps set_signal to getpid, a call that does nothing, and
# prints its path for MONO_CONFIG. The entry comes first: Mono takes the first entry that maps a
# library, and after the MonoPosixHelper line it would break every other call.
config="${TMPDIR:-/tmp}/clockpic-mono.config"
sed 's|<configuration>|&\n\t<dllmap dll="MonoPosixHelper"><dllentry dll="libc.so.6" name="set_signal" target="getpid"/></dllmap>|' /etc/mono/config > "$config"
echo "$config"
