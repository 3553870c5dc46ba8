# tests/bus.sh: sourced by tests/run.sh after the build. Builds the bus interface stand-in
# (stubs/busstub) and stubs/ptyioctl.so, writes a fresh device list into the test folder and starts
# socat + the stand-in there, so "COM1" in that folder is the pseudo-terminal the tests open. Sets
# bus_preload (the LD_PRELOAD library for mono) and stops socat and the stand-in when the shell exits.
bus_wurzel="$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)"
bus_ordner="$bus_wurzel/tests/CymeLin.Tests/bin/Debug/net48"
dotnet build "$bus_wurzel/stubs/busstub/busstub.vbproj" -c Release -nologo -v q
gcc -shared -fPIC -o "$bus_wurzel/stubs/ptyioctl.so" "$bus_wurzel/stubs/ptyioctl.c" -ldl
bus_preload="$bus_wurzel/stubs/ptyioctl.so"
( cd "$bus_ordner" && rm -f COM1 bus busgeraete.txt.store busstub.log COM14 leser14
  # Devices for OnlineTests.vb (format: stubs/busstub/devices.txt). 4661..4664 start from
  # bvs30_test.eep, a BVS30 page 0 whose bytes differ from the default file. 12001 is an AMI11200
  # (category 4, which the search tests don't count) for trying dialog_ami11200 online.
  # 14004 is a TKVST1REG (family 7, code 020) for OnlineTests.vb.
  # 11001.. for ModuleTests.vb: a TCU3 (key 1;5 in the key test), a DCS with modules of 2 and 1 keys, an AMI1010x.
  # 7001 (a PAK, DeviceTypeTests.vb) starts from pak_test.eep: AS 21, bit 7 of byte 4, byte 255 = 5A.
  cat > busgeraete.txt <<'EOF'
PSI 74565 21 00
4660 4 008 1 123 0 "0:OBDAVIO Geraete/BVS30/BVS30.eep"
4661 4 008 1 123 0 0:bvs30_test.eep
4662 4 008 1 123 0 0:bvs30_test.eep
4663 4 008 1 123 0 0:bvs30_test.eep
4664 4 008 1 123 0 0:bvs30_test.eep
4665 4 008 1 123 0 0:bvs30_test.eep
6699 1 420 1 204 0
14001 6 880 1 105 0 0:fvu14.txt
14002 7 400 1 105 0
14004 7 020 1 105 0
14003 B 180 1 105 0-8 0:tleser14.txt keys=12345678,00ABCDEF
12001 B D04 1 100 0 "0:OBDAVIO Geraete/AMI/AMI11200/ami11200.eep"
11001 2 C02 1 123 0-2 taste:1;5
11003 2 C80 1 123 0 module:21
11007 2 101 1 304 0 0:ami1010x_test.eep
13001 7 800 1 100 0 "0:OBDAVIO Geraete/FBO1100/FBO1100t0.eep"
7001 2 400 1 123 0 0:pak_test.eep
10001 1 807 1 105 0 0:ecoos_test.eep
10002 2 400 1 105 0 "0:OBDAVIO Geraete/PAK/pak.eep"
10003 2 420 1 A40 0 "0:OBDAVIO Geraete/PES/pes.eep"
10004 2 4E0 1 105 0 "0:OBDAVIO Geraete/PUK/PUK_DSP.eep"
10005 1 815 1 105 0-3 "0:OBDAVIO Geraete/SKY/sky2221.eep" "1:OBDAVIO Geraete/SKYLINE/skyline2.eep" "2:OBDAVIO Geraete/SKYLINE/skyline2.eep" "3:OBDAVIO Geraete/SKYLINE/skyline2.eep"
10006 1 830 1 105 0-3 "0:OBDAVIO Geraete/SKYLINE/skyline3012.eep" "1:OBDAVIO Geraete/SKYLINE/skyline2.eep" "2:OBDAVIO Geraete/SKYLINE/skyline2.eep" "3:OBDAVIO Geraete/SKYLINE/skyline2.eep"
10007 1 809 1 105 0-3 "0:OBDAVIO Geraete/Carus/CAI2000/cai2000.eep" "1:OBDAVIO Geraete/Carus/CAI2000/cai2000_2.eep" "2:OBDAVIO Geraete/Carus/CAI2000/cai2000_2.eep" "3:OBDAVIO Geraete/Carus/CAI2000/cai2000_2.eep"
9001 0 000 1 123 0 0:indoor_test.eep funk
9002 1 280 1 123 0 0:indoor_test.eep
9003 5 102 1 123 0 0:indoor_test.eep
9004 1 400 1 123 0 0:indoor_test.eep
9005 1 208 1 123 0 0:indoor_test.eep
9006 1 420 1 204 0,80-89
EOF
  # ControllerTests.vb: FVU1401 image (camera AS, parameters, direct switching) and key reader page 0.
  printf '0000:85 86 00 87 00 00 00 00\n0008:00 00 00 00 00 00 00 00\n0010:22 0C 00 00 05 00 00 00\n0018:8A 00 00 00 00 00 00 00\n0020:61 8F 00 FF 00 00 00 00\n0028:00 00 00 00 00 00 00 00\n' > fvu14.txt
  printf '0000:00 05 03 00 00 00 00 00\n' > tleser14.txt
  printf '0000:00 81 00 05 3F 06 0A 14\n0008:00 00 00 00 00 00 00 00\n0010:00 00 00 00 00 00 00 00\n' > bvs30_test.eep
  printf '0000:00 00 00 00 00 00 00 00\n' > ami1010x_test.eep
  { printf '0000:15 00 00 00 80 00 00 00\n'; for a in $(seq 8 8 240); do printf '%04X:00 00 00 00 00 00 00 00\n' "$a"; done
    printf '00F8:00 00 00 00 00 00 00 5A\n'; } > pak_test.eep
  # 10001..10007 for OutdoorTests.vb. 10001 (an ecoos IVW2211) starts from ecoos_test.eep: door
  # call tone 5 (byte 3), floor door opener on (byte 15 bit 0), limit AS 33 (byte 22), rest 00.
  printf '0000:00 00 00 50 00 00 00 00\n0008:00 00 00 00 00 00 00 01\n0010:00 00 00 00 00 00 21 00\n' > ecoos_test.eep
  for a in 0018 0020 0028 0030 0038; do printf '%s:00 00 00 00 00 00 00 00\n' $a >> ecoos_test.eep; done
  # 9001..9005 (IndoorTests.vb: ISH3030 with a radio sensor, TC40, FIL1101, e60, CAI) start from indoor_test.eep, 72 bytes with
  # the ring tones 3, 4, 5 and 2 in the high nibbles of bytes 3, 6, 9 and 12.
  printf '0000:00 00 00 30 00 00 40 00\n0008:00 50 00 00 20 00 00 00\n' > indoor_test.eep
  for a in 0010 0018 0020 0028 0030 0038 0040; do printf '%s:00 00 00 00 00 00 00 00\n' $a; done >> indoor_test.eep )
socat pty,raw,echo=0,link="$bus_ordner/COM1" pty,raw,echo=0,link="$bus_ordner/bus" &
bus_socat=$!
for _ in $(seq 50); do [ -e "$bus_ordner/bus" ] && break; sleep 0.1; done
( cd "$bus_ordner" && exec mono "$bus_wurzel/stubs/busstub/bin/Release/net48/busstub.exe" busgeraete.txt bus > busstub.log 2>&1 ) &
bus_stub=$!
trap 'kill $bus_stub $bus_socat 2>/dev/null || true' EXIT
