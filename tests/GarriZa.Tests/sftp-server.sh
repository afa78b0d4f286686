#!/usr/bin/env bash
# Starts (start PORT) or stops (stop PORT) Debian's sshd on 127.0.0.1:PORT as the SFTP host for the import tests:
# user gzsftp / password Geheim-42, chroot /run/garriza-sftp (the store folders go below it). Needs root.
set -e
R=/run/garriza-sftp; D=/run/garriza-sshd-$2
if [ "$1" = stop ]; then
  [ -f $D/sshd.pid ] && kill "$(cat $D/sshd.pid)" 2>/dev/null || true
  exit 0
fi
id gzsftp >/dev/null 2>&1 || useradd -M -d / -s /usr/sbin/nologin gzsftp
echo 'gzsftp:Geheim-42' | chpasswd
mkdir -p $R $D /run/sshd && chmod 755 $R
[ -f $D/hostkey ] || ssh-keygen -q -t ed25519 -N '' -f $D/hostkey
cat > $D/sshd_config <<CFG
Port $2
ListenAddress 127.0.0.1
HostKey $D/hostkey
PidFile $D/sshd.pid
UsePAM no
PasswordAuthentication yes
KbdInteractiveAuthentication no
PubkeyAuthentication no
Subsystem sftp internal-sftp
Match User gzsftp
  ChrootDirectory $R
  ForceCommand internal-sftp
  AllowTcpForwarding no
CFG
[ -f $D/sshd.pid ] && kill "$(cat $D/sshd.pid)" 2>/dev/null && sleep 0.5 || true
/usr/sbin/sshd -f $D/sshd_config -E $D/sshd.log
