# tests/bus.sh: sourced by tests/run.sh after the build. Builds the bus interface stand-in
# (stubs/busstub) and stubs/ptyioctl.so, writes a fresh device list into the test folder and starts
# socat + the stand-in there, so "COM1" in that folder is the pseudo-terminal the tests open. Sets
# bus_preload (the LD_PRELOAD library for mono) and stops socat and the stand-in when the shell exits.
bus_wurzel="$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)"
bus_ordner="$bus_wurzel/tests/CymeLin.Tests/bin/Debug/net48"
dotnet build "$bus_wurzel/stubs/busstub/busstub.vbproj" -c Release -nologo -v q
gcc -shared -fPIC -o "$bus_wurzel/stubs/ptyioctl.so" "$bus_wurzel/stubs/ptyioctl.c" -ldl
bus_preload="$bus_wurzel/stubs/ptyioctl.so"
( cd "$bus_ordner" && rm -f COM1 bus busgeraete.txt.store busstub.log
  # Devices for OnlineTests.vb (format: stubs/busstub/devices.txt). 4661..4664 start from
  # bvs30_test.eep, a BVS30 page 0 whose bytes differ from the default file.
  cat > busgeraete.txt <<'EOF'
PSI 74565 21 00
4660 4 008 1 123 0 "0:OBDAVIO Geraete/BVS30/BVS30.eep"
4661 4 008 1 123 0 0:bvs30_test.eep
4662 4 008 1 123 0 0:bvs30_test.eep
4663 4 008 1 123 0 0:bvs30_test.eep
4664 4 008 1 123 0 0:bvs30_test.eep
4665 4 008 1 123 0 0:bvs30_test.eep
6699 1 420 1 204 0
9001 0 000 1 123 0 0:indoor_test.eep
9002 1 280 1 123 0 0:indoor_test.eep
9003 5 102 1 123 0 0:indoor_test.eep
9004 1 400 1 123 0 0:indoor_test.eep
9005 1 208 1 123 0 0:indoor_test.eep
9006 1 420 1 204 0,80-89
EOF
  printf '0000:00 81 00 05 3F 06 0A 14\n0008:00 00 00 00 00 00 00 00\n0010:00 00 00 00 00 00 00 00\n' > bvs30_test.eep
  # 9001..9005 (IndoorTests.vb: ISH3030, TC40, FIL1101, e60, CAI) start from indoor_test.eep, 72 bytes with
  # the ring tones 3, 4, 5 and 2 in the high nibbles of bytes 3, 6, 9 and 12.
  printf '0000:00 00 00 30 00 00 40 00\n0008:00 50 00 00 20 00 00 00\n' > indoor_test.eep
  for a in 0010 0018 0020 0028 0030 0038 0040; do printf '%s:00 00 00 00 00 00 00 00\n' $a; done >> indoor_test.eep )
socat pty,raw,echo=0,link="$bus_ordner/COM1" pty,raw,echo=0,link="$bus_ordner/bus" &
bus_socat=$!
for _ in $(seq 50); do [ -e "$bus_ordner/bus" ] && break; sleep 0.1; done
( cd "$bus_ordner" && exec mono "$bus_wurzel/stubs/busstub/bin/Release/net48/busstub.exe" busgeraete.txt bus > busstub.log 2>&1 ) &
bus_stub=$!
trap 'kill $bus_stub $bus_socat 2>/dev/null || true' EXIT
