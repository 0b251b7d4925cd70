#!/bin/sh
# Stand-in for the data logger's USB disk: the logger itself is a device and is not rebuilt.
# Run as root: makes a small ext2 image and loop-mounts it at /mnt/logger, where
# Common.DiskIo.MakeDiskList lists it. Unmount with: umount /mnt/logger
set -e
img=${TMPDIR:-/tmp}/logger-disk.img
mountpoint -q /mnt/logger && exit 0
dd if=/dev/zero of="$img" bs=1024 count=1024 status=none
mkfs.ext2 -q -F "$img"
mkdir -p /mnt/logger
mount -o loop "$img" /mnt/logger
