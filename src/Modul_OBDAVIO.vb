''' <summary>
''' Maps a device's reported family character and three-character code to a specific wrapper object,
''' and stores that object in the project's device list under the device's serial number.
''' Geraet_identifizieren does all of the mapping: it selects on the family first and then on the
''' code, builds the matching wrapper around the passed device, swaps it into project.geraeteliste
''' in place of the current entry for that serial, and sets its erkannt flag. Some branches take an
''' extra constructor value from the firmware string, from the numeric device.fw_version, or from
''' My.Settings.version, and a few branches do nothing when the firmware is below a threshold. The
''' module also holds public model-name string constants, some of which serve as default names here.
''' It ends with helpers for taking the left or right part of a string and for converting between
''' binary-digit strings, integers and single hex characters.
''' </summary>
Module Modul_OBDAVIO
    ''' <summary>
    ''' Because art is tested before Kennung, one code can mean different classes in different
    ''' families: "800" builds an Ivh3222Device under family "0" but an ecoos under family "1". A
    ''' family/code pair with no case falls through both Select blocks, so the list keeps its old
    ''' entry and no erkannt flag is set. Kennung is compared as exact text, so any other casing or
    ''' length matches no case. The fw_version string parameter is read by only a few branches;
    ''' others read the numeric device.fw_version instead.
    ''' </summary>
    Public Sub Geraet_identifizieren(ByVal Kennung As String, ByVal art As Char, ByVal device As obdavio_device, ByVal project As obdavio_project, ByVal fw_version As String)
        Dim sn As String
        ' The serial number is read once and used as the key for every Remove and Add below, so
        ' the new wrapper takes the place of whatever was stored for this device.
        sn = device.serialnumber
        Select Case art

            Case "0"
                Select Case Kennung
                    Case "000"
                        ' The second argument differs per code: family "0" gives 000→0, 001→2,
                        ' 002→7, 003→4, and family "1" gives 010→1, 011→3, 013→5, 015→6, so the
                        ' values 0 to 7 each occur exactly once across the two families.
                        Dim ish As New Ish3030Device(device, 0)
                        ' Removing the serial's entry before adding the new object means a device
                        ' identified again replaces its earlier entry instead of sitting next to
                        ' it under the same key; every branch repeats this pair of calls.
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(ish, sn)
                        ' Every matched branch ends by setting erkannt on the object it just
                        ' stored, so the flag is set here only when a case in this method has
                        ' matched.
                        ish.erkannt = True
                    Case "001"
                        Dim ish As New Ish3030Device(device, 2)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(ish, sn)
                        ish.erkannt = True
                    Case "002"
                        Dim ish As New Ish3030Device(device, 7)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(ish, sn)
                        ish.erkannt = True
                    Case "003"
                        Dim ish As New Ish3030Device(device, 4)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(ish, sn)
                        ish.erkannt = True
                    Case "800"
                        Dim ivh As New Ivh3222Device(device)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(ivh, sn)
                        ivh.erkannt = True
                    Case "B00"
                        ' This code passes 1 as the second argument; the family "1" codes "200"
                        ' and "201" build the same class with 2, and both pass 9 as the third.
                        Dim imm As New ImmDevice(device, 1, 9)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(imm, sn)
                        imm.erkannt = True
                    Case "C01"
                        ' The second argument does not follow the last digit of the code: C01
                        ' gives 0, C00 gives 1 and C02 gives 2.
                        Dim vmx As New VmxDevice(device, 0)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(vmx, sn)
                        vmx.erkannt = True
                    Case "C00"
                        Dim vmx As New VmxDevice(device, 1)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(vmx, sn)
                        vmx.erkannt = True
                    Case "C02"
                        Dim vmx As New VmxDevice(device, 2)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(vmx, sn)
                        vmx.erkannt = True
                End Select

            Case "1"
                Select Case Kennung
                    Case "010"
                        Dim ish As New Ish3030Device(device, 1)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(ish, sn)
                        ish.erkannt = True
                    Case "011"
                        Dim ish As New Ish3030Device(device, 3)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(ish, sn)
                        ish.erkannt = True
                    Case "013"
                        Dim ish As New Ish3030Device(device, 5)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(ish, sn)
                        ish.erkannt = True
                    Case "015"
                        Dim ish As New Ish3030Device(device, 6)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(ish, sn)
                        ish.erkannt = True
                    Case "400"
                        Dim e60p As New DeviceBase(device)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(e60p, sn)
                        e60p.erkannt = True
                    Case "410"
                        ' Code "410" passes the fixed value &HFFF (4095), while code "420" below
                        ' derives this argument from the firmware string.
                        Dim belsavex As New BelsavexDevice(device, 1, &HFFF)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(belsavex, sn)
                        belsavex.erkannt = True
                    Case "420"
                        ' Prefixing "&H" makes CInt read fw_version as hexadecimal, so "1A3" gives
                        ' 419. Text that is not valid hex makes CInt throw before Remove runs, so
                        ' the old list entry is kept.
                        Dim belsavex As New BelsavexDevice(device, 2, CInt("&H" + fw_version))
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(belsavex, sn)
                        belsavex.erkannt = True
                    Case "200", "201"
                        Dim imm As New ImmDevice(device, 2, 9)
                        ' Both codes build the same ImmDevice; only "200" overrides s_name
                        ' afterwards, and "201" keeps the name the constructor set.
                        If Kennung = "200" Then
                            imm.s_name = "ISW4100:"
                        End If
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(imm, sn)
                        imm.erkannt = True
                    Case "208"
                        Dim imm As New caixxxx(device, 9)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(imm, sn)
                        imm.erkannt = True
                    Case "280", "281"
                        ' The third character of the code becomes the constructor number, so "280"
                        ' gives 0 and "281" gives 1.
                        Dim tc As New tc40(device, CInt(Kennung.Substring(2, 1)))
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(tc, sn)
                        tc.erkannt = True
                    Case "800", "805"
                        ' Only the first two characters of fw_version are passed, so "0312" gives
                        ' "03". A firmware string shorter than two characters makes Substring
                        ' throw before the list is changed. Codes 800 and 805 share "2210", while
                        ' 807 and 80C below pass "2211" and "2212".
                        Dim eco As New ecoos(device, fw_version.Substring(0, 2), "2210")
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(eco, sn)
                        eco.erkannt = True
                    Case "807"
                        Dim eco As New ecoos(device, fw_version.Substring(0, 2), "2211")
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(eco, sn)
                        eco.erkannt = True
                    Case "809"
                        Dim cai As New Cai2000Device(device)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(cai, sn)
                        cai.erkannt = True
                    Case "80C"
                        Dim eco As New ecoos(device, fw_version.Substring(0, 2), "2212")
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(eco, sn)
                        eco.erkannt = True
                    Case "810"
                        ' 2220 is passed as a plain integer literal, while code "815" converts the
                        ' text "2221" with CShort; both reach the constructor as numbers.
                        Dim eco As New SkyDevice(device, 2220)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(eco, sn)
                        eco.erkannt = True
                    Case "815"
                        Dim sky As New SkyDevice(device, CShort("2221"))
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(sky, sn)
                        sky.erkannt = True
                    Case "820"
                        ' Codes "820" and "830" build the same skyline class and differ only in
                        ' the number passed, 3011 or 3012.
                        Dim sky As New skyline(device, 3011)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(sky, sn)
                        sky.erkannt = True
                    Case "830"
                        Dim sky As New skyline(device, 3012)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(sky, sn)
                        sky.erkannt = True
                End Select

            Case "2"
                Select Case Kennung
                    Case "400"
                        Dim pak As New PakDevice(device, 2)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(pak, sn)
                        pak.erkannt = True
                    Case "420"
                        ' Here the numeric device.fw_version is used, not the fw_version string.
                        ' Only a value of at least &HA40 (2624) builds the wrapper; below that the
                        ' branch does nothing, so the serial's old entry stays and erkannt is not
                        ' set.
                        If device.fw_version >= &HA40 Then
                            Dim pds As New PdsDevice(device, 0)
                            pds.s_name = "PxS:"
                            project.geraeteliste.Remove(sn)
                            project.geraeteliste.Add(pds, sn)
                            pds.erkannt = True
                        End If
                    Case "C00", "C01", "C02", "C03", "C04", "C05", "C06"
                        Dim seitenzahl As Int16
                        ' The third character gives the page count, so "C04" gives 4 and "C00"
                        ' gives 0.
                        seitenzahl = CInt(Kennung.Substring(2))
                        Dim tcu As New TcuDevice2(device, True, False)
                        ' For "C04" the loop makes four tcke3 children numbered 1 to 4, each built
                        ' with the parent tcu, and appends them to tcu.childs; for "C00" the loop
                        ' body never runs and no child is added.
                        For i As Int16 = 1 To seitenzahl
                            Dim seite As New tcke3(tcu, i)
                            tcu.childs.Add(seite)
                        Next
                        ' The stored side count is set to the same number of pages just created,
                        ' so sides always equals the number of children added here.
                        tcu.o_stoarage.sides = seitenzahl
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(tcu, sn)
                        tcu.erkannt = True
                    Case "C09"
                        ' C09 and D09 both build a TcuDevice2 with no pages and sides set to 0;
                        ' they differ only in the third constructor argument, False here and True
                        ' for D09.
                        Dim tcu As New TcuDevice2(device, True, False)
                        tcu.o_stoarage.sides = 0
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(tcu, sn)
                        tcu.erkannt = True
                    Case "C80"
                        Dim tc As New DoorbellDevice(device)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(tc, sn)
                        tc.erkannt = True
                    Case "D09"
                        Dim tcu As New TcuDevice2(device, True, True)
                        tcu.o_stoarage.sides = 0
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(tcu, sn)
                        tcu.erkannt = True
                    Case "D00", "D01", "D02", "D03"
                        ' With implicit conversion, the third character is converted to a number
                        ' before 1 is added, so "D00" passes 1 and "D03" passes 4.
                        Dim sta As New Ami1090xModule(device, Kennung.Substring(2, 1) + 1)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(sta, sn)
                        sta.erkannt = True
                    Case "D07" ' Etagenstation 1005
                        Dim sta As New Ami11603Device(device)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(sta, sn)
                        sta.erkannt = True
                    Case "480"
                        ' Codes "480" and "4C0" build the same DoorbellKeypad class and differ
                        ' only in the label text and in the last argument, 1 or 2.
                        Dim tkas As New DoorbellKeypad(device, "BELSAVEX AS", 1)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(tkas, sn)
                        tkas.erkannt = True

                    Case "4A0"
                        Dim tkas As New KeyPanelDevice(device, "BELSAVEX Etagenstation Audio")
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(tkas, sn)
                        tkas.erkannt = True

                    Case "4C0"
                        Dim tkas As New DoorbellKeypad(device, "BELSAVEX ASV", 2)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(tkas, sn)
                        tkas.erkannt = True
                    Case "4E0"
                        ' The name is set between Remove and Add here, unlike most branches, which
                        ' set names after Add; the object and key used are the same either way.
                        Dim puk As New PukDevice(device)
                        project.geraeteliste.Remove(sn)
                        puk.s_name = "PUK-DSP:"
                        project.geraeteliste.Add(puk, sn)
                        puk.erkannt = True
                    Case "101", "102", "103", "104"
                        ' The wrapper is built only when device.fw_version is at least &H304
                        ' (772); below that nothing happens, the old entry stays and erkannt is
                        ' not set.
                        If device.fw_version >= &H304 Then
                            Dim econ As Byte
                            ' The last digit minus one gives 0 for "101" up to 3 for "104", so the
                            ' value always fits the Byte it is stored in.
                            econ = CInt(Kennung.Substring(2, 1)) - 1
                            Dim ami As New ami1010x(device, econ)
                            project.geraeteliste.Remove(sn)
                            project.geraeteliste.Add(ami, sn)
                            ami.erkannt = True
                        End If
                End Select

            Case "4"
                Select Case Kennung
                Case "008"
                    ' Codes 008, 010 and 009 all build the same Bvs30Device with 4095 and differ
                    ' only in the s_name set at the end of each branch.
                    Dim geraet As New Bvs30Device(device, 4095)
                    project.geraeteliste.Remove(sn)
                    project.geraeteliste.Add(geraet, sn)
                    geraet.erkannt = True
                    geraet.s_name = "BVS30:"
                Case "010"
                    Dim geraet As New Bvs30Device(device, 4095)
                    project.geraeteliste.Remove(sn)
                    project.geraeteliste.Add(geraet, sn)
                    geraet.erkannt = True
                    geraet.s_name = "NBV3210:"
                Case "009"
                    Dim geraet As New Bvs30Device(device, 4095)
                    project.geraeteliste.Remove(sn)
                    project.geraeteliste.Add(geraet, sn)
                    geraet.erkannt = True
                    geraet.s_name = "VBVS30:"
                Case "000"
                    ' i_treenode is set on the passed device before the wrapper is built, so the
                    ' value is already in place when the constructor receives the device. Every
                    ' dummy branch does this: 3 here, 1 for family "9" code "400", 4 for family
                    ' "B" code "280", and 2 for the rest.
                    device.i_treenode = 3
                    Dim geraet As New dummy(device, "PSG:")
                    project.geraeteliste.Remove(sn)
                    project.geraeteliste.Add(geraet, sn)
                    geraet.erkannt = True
                End Select

            Case "5"
                Select Case Kennung
                    Case "102", "103"
                        Dim fil As New FilDevice(device)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(fil, sn)
                        fil.erkannt = True
                    Case "104"
                        Dim fil As New TKLW(device)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(fil, sn)
                        fil.erkannt = True
                End Select

            Case "6"
                Select Case Kennung
                    Case "000"
                        ' The name here comes from the module constant _FVU1210, while code "801"
                        ' below passes a literal name to the same SwitchDevice class.
                        Dim tkvu As New SwitchDevice(device, _FVU1210)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(tkvu, sn)
                        tkvu.erkannt = True
                    Case "880"
                        ' A ControllerForm is stored in the device list like the device wrappers
                        ' in other branches.
                        Dim fvu As New ControllerForm(device)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(fvu, sn)
                        fvu.erkannt = True
                    Case "881"
                        device.i_treenode = 2
                        Dim fvu As New dummy(device, "FVU1401-Slave:")
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(fvu, sn)
                        fvu.erkannt = True
                    Case "008"
                        Dim fbc As New Fbc2000Device(device)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(fbc, sn)
                        fbc.erkannt = True
                    Case "600"
                        Dim fis As New FisDevice(device)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(fis, sn)
                        fis.erkannt = True
                    Case "801"
                        Dim tkvu As New SwitchDevice(device, "TKVU4REG")
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(tkvu, sn)
                        tkvu.erkannt = True
                    Case "300"
                        ' The default name comes from a module constant and is replaced by a
                        ' literal only when My.Settings.version equals 2. Codes 400, 500, 510 and
                        ' 530 follow the same pattern, and 520 has no such override.
                        Dim bre_sg_name As String = _BRE2_SG
                        If My.Settings.version = 2 Then
                            bre_sg_name = "TKBRE1REG"
                        End If
                        Dim bre_sg As New BreDevice(device, bre_sg_name)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(bre_sg, sn)
                        bre_sg.erkannt = True
                    Case "400"
                        Dim bre_eb_name As String = _BRE2_EB
                        If My.Settings.version = 2 Then
                            bre_eb_name = "TKBRE1U"
                        End If

                        Dim bre_eb As New BreDevice(device, bre_eb_name)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(bre_eb, sn)
                        bre_eb.erkannt = True
                    Case "500"
                        Dim tre_name As String = _TRE2
                        If My.Settings.version = 2 Then
                            tre_name = "TKTR24U"
                        End If
                        ' Codes "500" and "510" start from different constants but both switch to
                        ' the same literal when My.Settings.version is 2, so in that case their
                        ' Tre2Device objects get the same name.
                        Dim tre_zug As New Tre2Device(device, tre_name)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(tre_zug, sn)
                        tre_zug.erkannt = True
                    Case "510"
                        Dim tre_eb_name As String = _TOER2_EB
                        If My.Settings.version = 2 Then
                            tre_eb_name = "TKTR24U"
                        End If
                        Dim tre_eb As New Tre2Device(device, tre_eb_name)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(tre_eb, sn)
                        tre_eb.erkannt = True
                    Case "520"
                        ' Unlike its neighbours, code "520" always uses _FFL1000, whatever the
                        ' settings version is.
                        Dim tre_feld As New Tre2Device(device, _FFL1000)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(tre_feld, sn)
                        tre_feld.erkannt = True
                    Case "700"
                        Dim fba As New fba4100(device)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(fba, sn)
                        fba.erkannt = True
                    Case "530"
                        Dim tre_name As String = _FAA1200
                        If My.Settings.version = 2 Then
                            tre_name = "TKTR24REG"
                        End If
                        Dim tre_reg As New Tre2Device(device, tre_name)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(tre_reg, sn)
                        tre_reg.erkannt = True
                    Case "C00"
                        Dim tkvm As New FvmDevice(device)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(tkvm, sn)
                        tkvm.erkannt = True
                    Case "280"
                        Dim fbs2003 As New fbs1105(device)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(fbs2003, sn)
                        fbs2003.erkannt = True
                    Case "D06"
                        Dim sta As New ami11400(device) ' Etagenstation 1004
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(sta, sn)
                        sta.erkannt = True
                    Case "A00"
                        device.i_treenode = 2
                        Dim tc As New dummy(device, "FBC3000:")
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(tc, sn)
                        tc.erkannt = True
                    Case "A01"
                        device.i_treenode = 2
                        Dim tc As New dummy(device, "FBC3010:")
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(tc, sn)
                        tc.erkannt = True
                    Case "D08"
                        ' Code "D08" sets i_treenode to 2 before building an ami10410, the same
                        ' step the dummy branches take.
                        device.i_treenode = 2
                        Dim sta As New ami10410(device)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(sta, sn)
                        sta.erkannt = True
                End Select

            Case "7"
                Select Case Kennung
                    Case "100"
                        device.i_treenode = 2
                        Dim eab As New dummy(device, "FBI4200-0600:")
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(eab, sn)
                        eab.erkannt = True
                    Case "000"
                        device.i_treenode = 2
                        Dim eab As New dummy(device, "FBI6100:")
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(eab, sn)
                        eab.erkannt = True
                    Case "010"
                        device.i_treenode = 2
                        Dim eab As New dummy(device, "FBI6101:")
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(eab, sn)
                        eab.erkannt = True
                    Case "001"
                        device.i_treenode = 2
                        Dim eab As New dummy(device, "FBI4410:")
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(eab, sn)
                        eab.erkannt = True
                    Case "020"
                        device.i_treenode = 2
                        ' i_treenode is set to 2 here as well, even though this branch builds an
                        ' Fbi6110Device rather than a dummy.
                        Dim vsv As New Fbi6110Device(device)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(vsv, sn)
                        vsv.erkannt = True
                    Case "400"
                        Dim fbi As New fbi4500(device)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(fbi, sn)
                        fbi.erkannt = True
                    Case "800"
                        ' The name is set right after construction and before the list calls, so
                        ' the object is stored with its name already set.
                        Dim fbo As New Fbo1100Device(device, 0)
                        fbo.s_name = "FBO1100:"
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(fbo, sn)
                        fbo.erkannt = True
                End Select

            Case "9"
                Select Case Kennung
                    Case "001"
                        device.i_treenode = 2
                        Dim eab As New dummy(device, "PFSXX:")
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(eab, sn)
                        eab.erkannt = True
                    Case "002"
                        device.i_treenode = 2
                        Dim eab As New dummy(device, "PFCXX:")
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(eab, sn)
                        eab.erkannt = True
                    Case "400"
                        ' Code "400" is the only family "9" branch that sets i_treenode to 1; the
                        ' other three set 2.
                        device.i_treenode = 1
                        Dim fde As New dummy(device, "FDE:")
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(fde, sn)
                        fde.erkannt = True
                    Case "804"
                        device.i_treenode = 2
                        Dim eab As New dummy(device, "PUD700:")
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(eab, sn)
                        eab.erkannt = True
                End Select

            Case "A"
                Select Case Kennung
                    Case "C00"
                        Dim tcp As New tcp3(device)
                        ' As with codes C09 and D09 in family "2", the page count is fixed at 0
                        ' and no children are created.
                        tcp.o_stoarage.sides = 0
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(tcp, sn)
                        tcp.erkannt = True
                End Select


            Case "B"
                Select Case Kennung
                    Case "200"
                        Dim code As New cpakl(device) ' 25.09.2016
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(code, sn)
                        code.erkannt = True
                    Case "180"
                        ' The tLeser_M type number follows the code: "180" gives 0, "100" gives 1,
                        ' and "101" gives 2 or 3 depending on the firmware check below.
                        Dim tleser As New tLeser_M(device, 0)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(tleser, sn)
                        tleser.erkannt = True
                    Case "100"
                        Dim pa As New tLeser_M(device, 1)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(pa, sn)
                        pa.erkannt = True
                    Case "101"
                        Dim typ As Integer = 2
                        ' A numeric device.fw_version of at least &H20F (527) raises the type from
                        ' 2 to 3; for example, &H20E keeps 2.
                        If device.fw_version >= &H20F Then
                            typ = 3
                        End If
                        Dim pa As New tLeser_M(device, typ)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(pa, sn)
                        pa.erkannt = True
                    Case "280"
                        ' This is the only branch that sets i_treenode to 4 before building its
                        ' dummy.
                        device.i_treenode = 4

                        '25.01.2017
                        Dim geraet As New dummy(device, "Scantron Code:")
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(geraet, sn)
                        geraet.erkannt = True
                    Case "D04"
                        ' Code "D04" in family "B" builds an AmiDevice with only the device as
                        ' argument.
                        Dim tk_ami As New AmiDevice(device)
                        project.geraeteliste.Remove(sn)
                        project.geraeteliste.Add(tk_ami, sn)
                        tk_ami.erkannt = True
                End Select

        End Select
    End Sub

    ''' <summary>
    ''' These public text constants hold model names. Of them, Geraet_identifizieren uses _FVU1210,
    ''' _BRE2_SG, _BRE2_EB, _TRE2, _TOER2_EB, _FFL1000 and _FAA1200 as default names.
    ''' </summary>
    Public Const _pak As String = "PAK"
    Public Const _ASI11000 As String = "ASI11000"
    Public Const _ASI11010 As String = "ASI11010"
    Public Const _ASI21000 As String = "ASI21000"
    Public Const _AMI11100 As String = "AMI11100"
    Public Const _PDS As String = "PDS"
    Public Const _PES As String = "PES"
    Public Const _PUK As String = "PUK"
    Public Const _PUK_DSP As String = "PUK-DSP"
    Public Const _TCU2 As String = "TCU2"
    ''' <summary>
    ''' Each of these three values joins two names with a comma inside one string.
    ''' </summary>
    Public Const _AVD_VPDS As String = "AVD,VPDS"
    Public Const _AVE_VPES As String = "AVE,VPES"
    Public Const _AVU_VPUK As String = "AVU,VPUK"
    Public Const _AD1 As String = "AD1"
    Public Const _AD2 As String = "AD2"
    Public Const _AD3 As String = "AD3"
    Public Const _AMI11603 As String = "AMI11603"
    Public Const _AMI10901 As String = "AMI10901"
    Public Const _AMI10902 As String = "AMI10902"
    Public Const _AMI10903 As String = "AMI10903"
    Public Const _AMI10904 As String = "AMI10904"
    Public Const _AMI10100 As String = "AMI10100"
    Public Const _AMI10102 As String = "AMI10102"
    Public Const _AMI10105 As String = "AMI10105"
    Public Const _FDE As String = "FDE"
    Public Const _IMM1000 As String = "IMM1000"
    Public Const _IMM1100 As String = "IMM1100"
    Public Const _IMM1110 As String = "IMM1110"
    Public Const _IMM1300 As String = "IMM1300"
    Public Const _IMM1310 As String = "IMM1310"
    Public Const _IMM1500 As String = "IMM1500"
    Public Const _ISW4100 As String = "ISW4100"
    Public Const _IMM2100 As String = "IMM2100"
    Public Const _IMM2110 As String = "IMM2110"
    Public Const _IMM2300 As String = "IMM2300"
    Public Const _IMM2310 As String = "IMM2310"
    Public Const _IMM2500 As String = "IMM2500"
    Public Const _ISH1030 As String = "ISH1030"
    Public Const _ISH3030 As String = "ISH3030"
    Public Const _ISH3022 As String = "ISH3022"
    Public Const _ISH3130 As String = "ISH3130"
    Public Const _ISH3230 As String = "ISH3230"
    Public Const _ISW3030 As String = "ISW3030"
    Public Const _ISW3130 As String = "ISW3130"
    Public Const _ISW3230 As String = "ISW3230"
    Public Const _ISW3330 As String = "ISW3330"
    Public Const _IVH3222 As String = "IVH3222"
    ''' <summary>
    ''' These values add a parenthesized suffix after the model code, so none of them is equal to
    ''' the bare code text.
    ''' </summary>
    Public Const _IVW2210 As String = "IVW2210 (Ecoos)"
    Public Const _IVW2211 As String = "IVW2211 (Ecoos)"
    Public Const _IVW2212 As String = "IVW2212 (Ecoos)"
    Public Const _IVW2210_GFA As String = "IVW2210-GFA (Ecoos)"
    Public Const _IVW2220 As String = "IVW2220 (Sky)"
    Public Const _IVW2221 As String = "IVW2221 (Sky)"
    Public Const _IVW3011 As String = "IVW3011 (Skyline plus)"
    Public Const _IVW3012 As String = "IVW3012 (Skyline plus)"
    Public Const _TC2000 As String = "TC2000"
    Public Const _TC20P As String = "TC20P"
    Public Const _TC20F As String = "TC20F"
    Public Const _TC20L As String = "TC20L"
    Public Const _TC20LS As String = "TC20LS"
    Public Const _TC40 As String = "TC40"
    Public Const _VTC40 As String = "VTC40"
    Public Const _VME As String = "VME"
    Public Const _VMH As String = "VMH"
    Public Const _VML As String = "VML"
    Public Const _VMF As String = "VMF"
    Public Const _ISW42x0 As String = "ISW42x0"
    Public Const _TTN_TTF As String = "TTN/TTF"
    Public Const _TTS30x As String = "TTS30x"
    Public Const _CAI2000 As String = "CAI2000"
    Public Const _CAI1000 As String = "CAI1000"
    Public Const _CAI1100 As String = "CAI1100"
    Public Const _CAI1200 As String = "CAI1200"
    Public Const _CAI2100 As String = "CAI2100"
    Public Const _CAI2200 As String = "CAI2200"
    Public Const _TRE2 As String = "TRE2"
    Public Const _TOER2_EB As String = "TOER2-EB"
    Public Const _FBA4100 As String = "FBA4100"
    Public Const _FAA1200 As String = "FAA1200"
    Public Const _FFL1000 As String = "FFL1000"
    Public Const _BRE2_SG As String = "BRE2-SG"
    Public Const _BRE2_EB As String = "BRE2-EB"
    Public Const _VSW As String = "VSW"
    Public Const _FVU1401_Master As String = "FVU1401-Master"
    Public Const _FVU1401_Slave As String = "FVU1401-Slave"
    Public Const _FVU1210 As String = "FVU1210"
    Public Const _FIS1100 As String = "FIS1100"
    Public Const _FBS1100 As String = "FBS1100"
    Public Const _TKI As String = "TKI"
    Public Const _FBI6100 As String = "FBI6100"
    Public Const _FBI6101 As String = "FBI6101"
    ''' <summary>
    ''' Holds "TKVST1REG", the same text as the name of the Fbi6110Device made for family "7", code
    ''' "020", minus the colon.
    ''' </summary>
    Public Const _FBI6110 As String = "TKVST1REG"
    Public Const _FBI4410 As String = "FBI4410"
    Public Const _FVM1000 As String = "FVM1000"
    Public Const _FBO1100 As String = "FBO1100"
    ''' <summary>
    ''' The four typed variants share the _FBO1100 text as a prefix and differ only in the number
    ''' after "Typ".
    ''' </summary>
    Public Const _FBO1100_Typ_4 As String = "FBO1100 Typ 4"
    Public Const _FBO1100_Typ_16 As String = "FBO1100 Typ 16"
    Public Const _FBO1100_Typ_32 As String = "FBO1100 Typ 32"
    Public Const _FBO1100_Typ_64 As String = "FBO1100 Typ 64"
    Public Const _FBO1200 As String = "FBO1200"
    Public Const _FBS1105 As String = "FBS1105"
    Public Const _FVU1200 As String = "FVU1200"
    Public Const _FIL1101 As String = "FIL1101"
    Public Const _FBI4200_0600 As String = "FBI4200-0600"
    Public Const _FBC2000 As String = "FBC2000"
    Public Const _FBC3000 As String = "FBC3000"
    Public Const _FBC3010 As String = "FBC3010"
    Public Const _FBI4500 As String = "FBI4500"
    Public Const _AMI11400 As String = "AMI11400"
    Public Const _PFSXX As String = "PFSXX"
    Public Const _PFCXX As String = "PFCXX"
    Public Const _PUD700 As String = "PUD700"
    Public Const _AMI10410 As String = "AMI10410"
    Public Const _PSG_VBVS05 As String = "PSG/VBVS05"
    Public Const _BVS20 As String = "BVS20"
    Public Const _BVS30 As String = "BVS30"
    Public Const _BVS100 As String = "BVS100"
    Public Const _NBV3210 As String = "NBV3210"
    Public Const _VBVS30 As String = "VBVS30"
    Public Const _BSG2 As String = "BSG2"
    Public Const _iPAKL As String = "iPAKL"
    Public Const _tPAKL As String = "tPAKL"
    Public Const _iPDS As String = "iPDS"
    Public Const _tPDS As String = "tPDS"
    Public Const _iPES As String = "iPES"
    Public Const _tPES As String = "tPES"
    Public Const _iLeser As String = "iLeser"
    Public Const _tLeser As String = "tLeser"
    Public Const _cPAKL As String = "cPAKL"
    Public Const _codelock12 As String = "codelock12" 'Version 1.7.42.1
    Public Const _tLeser_M As String = "tLeser-M"
    Public Const _tPAKL_M As String = "tPAKL-M"
    ''' <summary>
    ''' The value of this constant is not the code in its identifier; the same holds for _AMI12300
    ''' and for _FBI6110.
    ''' </summary>
    Public Const _AMI11200 As String = "TKAMICS" 'Version 1.7.64.1
    Public Const _AMI12300 As String = "TKAMITP"
    Public Const _CSCHLOSS As String = "cSchloss"
    Public Const _DCS263111 As String = "DCS263111"

    ''' <summary>
    ''' Gibt die letzten n Zeichen eines Strings zurück
    ''' </summary>
    ''' <param name="sText">Eingabe-String</param>
    ''' <param name="nLen">Anzahl der zurückzugebenden Zeichen</param>
    ''' <returns>Gibt die letzten n Zeichen eines Strings zurück</returns>
    ''' <remarks></remarks>
    Public Function Right(ByVal sText As String, ByVal nLen As Integer) _
        As String

        ' The clamp makes a too-large count return the whole string: Right("ABCDE", 9) gives
        ' "ABCDE", while Right("ABCDE", 2) gives "DE". A negative nLen passes the clamp and makes
        ' Substring throw, because the start index lies past the end.
        If (nLen > sText.Length) Then nLen = sText.Length
        Return sText.Substring(sText.Length - nLen)
    End Function

    ''' <summary>
    ''' Returns the first nLen characters, with the same clamp as Right: Left("ABCDE", 2) gives
    ''' "AB", and Left("ABCDE", 9) gives the whole string.
    ''' </summary>
    Public Function Left(ByVal sText As String, ByVal nLen As Integer) _
        As String

        ' As in Right, only too-large counts are clamped; a negative nLen still reaches Substring
        ' and throws.
        If (nLen > sText.Length) Then nLen = sText.Length
        Return sText.Substring(0, nLen)
    End Function

    ''' <summary>
    ''' Konvertiert einen Binär-String in eine Dezimalzahl.
    ''' </summary>
    ''' <param name="Bin">
    ''' Eine Zeichenreihe aus Nullen und Einsen, die in Dezimalzahl umgewandelt werden soll.
    ''' </param>
    ''' <returns>Gibt den Wert der Binär-Zeichenfolge als Dezimalzahl zurück.</returns>
    ''' <remarks></remarks>
    Public Function Bin2Dec(ByVal Bin As String) As Integer

        ' n starts at 0, so an empty input skips the loop and returns 0.
        Dim n As Integer, Index As Integer

        For Index = 0 To Bin.Length - 1
            ' Each step doubles the total and adds the next digit, so "1011" goes 1, 2, 5, 11.
            ' Other decimal digits are added as they stand ("12" gives 1·2+2 = 4), and a non-digit
            ' makes Int32.Parse throw. Because << drops the top bit, only the last 32 digits
            ' count, and a 1 in the 32nd place from the right makes the result negative.
            n = (n << 1) + Int32.Parse(Bin.Substring(Index, 1))
        Next

        Return n
    End Function

    ''' <summary>
    ''' Gibt die binäre Ziffernfolge der eingebenen Zahl als String zurück.
    ''' </summary>
    ''' <param name="n">Eine Integer-Zahl.</param>
    ''' <returns>Gibt die binäre Ziffernfolge der eingebenen Zahl als String zurück.</returns>
    ''' <remarks></remarks>
    Public Function Dec2Bin(ByVal n As Long) As String

        ' Digits are collected by prepending, so an input of 0 skips the loop and returns a string
        ' with no digits at all.
        Dim sRet As String = ""

        While n <> 0
            ' Each remainder is put in front of the earlier ones, so 6 builds "0", "10", "110".
            ' For negative n, Mod gives -1 for odd values and \ truncates toward zero, so -6 also
            ' yields "110", with no sign.
            If (n Mod 2) <> 0 Then
                sRet = "1" & sRet
            Else
                sRet = "0" & sRet
            End If

            n = n \ 2
        End While

        Return sRet
    End Function

    ' hex2bin 
    ' Diese Funktion "übersetzt" einen Character welcher eine Sedezimalzahl darstellt in eine Folge von 4 Bits
    Public Function hex2bin(ByVal l_hex As Char) As String

        ' Only the characters 0–9 and uppercase A–E have their own case. Every other character,
        ' including "F", lowercase letters and non-hex characters, falls to Case Else and gives
        ' "1111".
        Select Case (l_hex)
            Case "0"
                Return "0000"
            Case "1"
                Return "0001"
            Case "2"
                Return "0010"
            Case "3"
                Return "0011"
            Case "4"
                Return "0100"
            Case "5"
                Return "0101"
            Case "6"
                Return "0110"
            Case "7"
                Return "0111"
            Case "8"
                Return "1000"
            Case "9"
                Return "1001"
            Case "A"
                Return "1010"
            Case "B"
                Return "1011"
            Case "C"
                Return "1100"
            Case "D"
                Return "1101"
            Case "E"
                Return "1110"
            Case Else
                Return "1111"
        End Select

    End Function
    ' bin2hex 
    ' Diese Funktion "übersetzt" eine zu einem Charakter gehörende Folge von 4 Bits in eine Sedezimalzahl
    Public Function bin2hex(ByVal l_hex As String) As Char

        ' This is the inverse of hex2bin and matches only exact four-character bit strings. Any
        ' other text, such as "101" or "00001", gives "F". Passing an uppercase hex digit through
        ' hex2bin and then bin2hex returns the same digit, while any lowercase letter comes back
        ' as "F".
        Select Case (l_hex)
            Case "0000"
                Return "0"
            Case "0001"
                Return "1"
            Case "0010"
                Return "2"
            Case "0011"
                Return "3"
            Case "0100"
                Return "4"
            Case "0101"
                Return "5"
            Case "0110"
                Return "6"
            Case "0111"
                Return "7"
            Case "1000"
                Return "8"
            Case "1001"
                Return "9"
            Case "1010"
                Return "A"
            Case "1011"
                Return "B"
            Case "1100"
                Return "C"
            Case "1101"
                Return "D"
            Case "1110"
                Return "E"
            Case Else
                Return "F"
        End Select

    End Function

End Module
