Imports System.Management
Imports System.Security.Cryptography
Imports System.IO
Imports System.Text

''' <summary>
''' Gathers machine identifiers into PcExp and turns six of them into digit strings with ZrCh. Lc
''' then scales those strings into per-kind codes through ToLicenseCode. LcCh compares the codes
''' with a key that a user typed in and SpLc split into parts.
''' </summary>
Public Class DsoModel

    ''' <summary>
    ''' Holds the six hyphen-separated parts of an entered key. 書式 is set only when there are
    ''' exactly six non-empty parts and their concatenation parses as a Double.
    ''' </summary>
    Public Structure SpLc
        Public K1 As String
        Public K2 As String
        Public K3 As String
        Public K4 As String
        Public K5 As String
        Public K6 As String
        Public 書式 As Boolean

        ''' <summary>
        ''' Strips "KEY", "=", full-width spaces and ASCII spaces before splitting. For example,
        ''' "KEY = 12-34-56-78-90-11" becomes six parts, K1 = "12" through K6 = "11", with 書式 True
        ''' because "123456789011" parses.
        ''' </summary>
        Public Sub setSpLc(ByVal 文字列 As String)

            文字列 = 文字列.Replace("KEY", "")
            文字列 = 文字列.Replace("=", "")
            文字列 = 文字列.Replace("　", "")
            文字列 = 文字列.Replace(" ", "")

            Dim 区切文字() As String = {"-"}
            ' StringSplitOptions.None keeps empty segments, so "1--2" gives three parts with an
            ' empty middle one. Split returns at least one element, so empty input yields K1 = ""
            ' rather than "0".
            Dim strAry() As String = 文字列.Split(区切文字, StringSplitOptions.None)

            書式 = False

            ' Each part beyond the split count defaults to "0". For example, "12-34" leaves K3
            ' through K6 as "0", and 書式 stays False.
            Select Case strAry.Length
                Case < 1
                    K1 = "0"
                Case Else
                    K1 = strAry(0)
            End Select
            Select Case strAry.Length
                Case < 2
                    K2 = "0"
                Case Else
                    K2 = strAry(1)
            End Select
            Select Case strAry.Length
                Case < 3
                    K3 = "0"
                Case Else
                    K3 = strAry(2)
            End Select
            Select Case strAry.Length
                Case < 4
                    K4 = "0"
                Case Else
                    K4 = strAry(3)
            End Select
            Select Case strAry.Length
                Case < 5
                    K5 = "0"
                Case Else
                    K5 = strAry(4)
            End Select
            Select Case strAry.Length
                Case < 6
                    K6 = "0"
                Case Else
                    K6 = strAry(5)
            End Select

            ' All six parts must be present and non-empty before the numeric check runs. Any other
            ' shape leaves 書式 False.
            If strAry.Length = 6 And K1 <> "" And K2 <> "" And K3 <> "" And K4 <> "" And K5 <> "" And K6 <> "" Then
                書式 = True
                文字列 = strAry(0) + strAry(1) + strAry(2) + strAry(3) + strAry(4) + strAry(5)

                ' CDbl throws on text such as letters or a decimal comma mix, and that clears 書式.
                ' The converted value goes only into the ByVal parameter, so the K fields keep
                ' their original text.
                Try
                    文字列 = CStr(CDbl(文字列))
                Catch ex As Exception
                    書式 = False
                End Try

            End If

        End Sub
    End Structure

    ''' <summary>
    ''' Holds labels (N), raw values (G) and per-kind codes (C) for identifiers 4, 10, 12, 13, 15
    ''' and 16 of a PcExp. The codes follow the same order as SpLc's K1 to K6, so C1 is compared
    ''' with K1, C2 with K2, and so on.
    ''' </summary>
    Public Structure Lc
        Public N1 As String
        Public N2 As String
        Public N3 As String
        Public N4 As String
        Public N5 As String
        Public N6 As String
        Public G1 As String
        Public G2 As String
        Public G3 As String
        Public G4 As String
        Public G5 As String
        Public G6 As String
        Public C1 As String
        Public C2 As String
        Public C3 As String
        Public C4 As String
        Public C5 As String
        Public C6 As String
        Public C7 As String

        ''' <summary>
        ''' The PcExp passed in must already have run setPcExp, because ToLicenseCode parses the Z
        ''' fields with CLng. 種別 is the kind number, which LcCh varies from 1 to 6.
        ''' </summary>
        Public Sub setLc(ByVal pc As PcExp, ByVal 種別 As Integer)

            N1 = pc.N4
            N2 = pc.N10
            N3 = pc.N12
            N4 = pc.N13
            N5 = pc.N15
            N6 = pc.N16

            G1 = pc.P4
            G2 = pc.P10
            G3 = pc.P12
            G4 = pc.P13
            G5 = pc.P15
            G6 = pc.P16

            C1 = DsoModel.ToLicenseCode(pc.Z4, 種別)
            C2 = DsoModel.ToLicenseCode(pc.Z10, 種別)
            C3 = DsoModel.ToLicenseCode(pc.Z12, 種別)
            C4 = DsoModel.ToLicenseCode(pc.Z13, 種別)
            C5 = DsoModel.ToLicenseCode(pc.Z15, 種別)
            C6 = DsoModel.ToLicenseCode(pc.Z16, 種別)

            ' Joins the six codes in the same hyphenated shape that setSpLc splits, so C7 is the
            ' complete key for this kind.
            C7 = C1 + "-" + C2 + "-" + C3 + "-" + C4 + "-" + C5 + "-" + C6

        End Sub
    End Structure

    ''' <summary>
    ''' N fields are display labels, P fields are raw queried values, and Z4, Z10, Z12, Z13, Z15 and
    ''' Z16 are digit-only forms made by ZrCh. The other Z fields are left unset.
    ''' </summary>
    Public Structure PcExp
        Public WinDV As String
        Public P1 As String
        Public P2 As String
        Public P3 As String
        Public P4 As String
        Public P5 As String
        Public P6 As String
        Public P7 As String
        Public P8 As String
        Public P9 As String
        Public P10 As String
        Public P11 As String
        Public P12 As String
        Public P13 As String
        Public P14 As String
        Public P15 As String
        Public P16 As String
        Public N0 As String
        Public N1 As String
        Public N2 As String
        Public N3 As String
        Public N4 As String
        Public N5 As String
        Public N6 As String
        Public N7 As String
        Public N8 As String
        Public N9 As String
        Public N10 As String
        Public N11 As String
        Public N12 As String
        Public N13 As String
        Public N14 As String
        Public N15 As String
        Public N16 As String
        Public Z1 As String
        Public Z2 As String
        Public Z3 As String
        Public Z4 As String
        Public Z5 As String
        Public Z6 As String
        Public Z7 As String
        Public Z8 As String
        Public Z9 As String
        Public Z10 As String
        Public Z11 As String
        Public Z12 As String
        Public Z13 As String
        Public Z14 As String
        Public Z15 As String
        Public Z16 As String

        ''' <summary>
        ''' Every P starts as "[" and is replaced either by the queried value or by "]" on failure.
        ''' These one-character markers are dropped by PCDATA's Length &gt; 2 test. Each query sits
        ''' in its own Try, so one failing WMI class does not stop the rest.
        ''' </summary>
        Public Sub setPcExp()
            WinDV = "C:"
            P1 = "["
            P2 = "["
            P3 = "["
            P4 = "["
            P5 = "["
            P6 = "["
            P7 = "["
            P8 = "["
            P9 = "["
            P10 = "["
            P11 = "["
            P12 = "["
            P13 = "["
            P14 = "["
            P15 = "["
            P16 = "["
            N0 = "システムドライブ"
            Try
                ' If(...) falls back to "C:" when the SystemDrive variable is absent and the call
                ' returns Nothing.
                WinDV = If(Environment.GetEnvironmentVariable("SystemDrive"), "C:")
            Catch ex As Exception
                WinDV = "C:"
            End Try

            N1 = "ボリュームラベル"
            Try
                ' The path Win32_LogicalDisk="C:" names the instance by its key property, so WinDV
                ' must keep the form of a drive letter plus colon.
                Dim objitem As New ManagementObject("Win32_LogicalDisk=""" + WinDV + """")
                P1 = objitem.Properties("VolumeName").Value
            Catch ex As Exception
                P1 = "]"
            End Try

            N2 = "ボリュームシリアル"
            Try
                Dim objitem As New ManagementObject("Win32_LogicalDisk=""" + WinDV + """")
                P2 = objitem.Properties("VolumeSerialNumber").Value
            Catch ex As Exception
                P2 = "]"
            End Try

            N3 = "製品名"
            Try
                Dim wmi As New ManagementClass("Win32_ComputerSystemProduct")
                Dim instances As ManagementObjectCollection = wmi.GetInstances()
                ' When several instances come back, the loop keeps the value of the last one. The
                ' same last-one-wins pattern holds for every WMI loop below.
                For Each instance As ManagementObject In instances
                    P3 = instance("Name") '製品名の取得
                Next
            Catch ex As Exception
                P3 = "]"
            End Try

            N4 = "UUID"
            Try
                Dim wmi As New ManagementClass("Win32_ComputerSystemProduct")
                Dim instances As ManagementObjectCollection = wmi.GetInstances()
                For Each instance As ManagementObject In instances
                    P4 = instance("UUID") 'UUID(ユニークID)の取得
                Next
            Catch ex As Exception
                P4 = "]"
            End Try

            N5 = "製造者"
            Try
                Dim wmi As New ManagementClass("Win32_ComputerSystemProduct")
                Dim instances As ManagementObjectCollection = wmi.GetInstances()
                For Each instance As ManagementObject In instances
                    P5 = instance("Vendor") '製造者の取得
                Next
            Catch ex As Exception
                P5 = "]"
            End Try

            N6 = "製品バージョン"
            Try
                Dim wmi As New ManagementClass("Win32_ComputerSystemProduct")
                Dim instances As ManagementObjectCollection = wmi.GetInstances()
                For Each instance As ManagementObject In instances
                    P6 = instance("Version") '製品バージョンの取得
                Next
            Catch ex As Exception
                P6 = "]"
            End Try

            N7 = "OS"
            Try
                Dim wmi As New ManagementClass("Win32_OperatingSystem")
                Dim instances As ManagementObjectCollection = wmi.GetInstances()
                For Each instance As ManagementObject In instances
                    P7 = instance("Caption") 'OS情報の取得
                Next
            Catch ex As Exception
                P7 = "]"
            End Try

            N8 = "OS"
            Try
                Dim wmi As New ManagementClass("Win32_OperatingSystem")
                Dim instances As ManagementObjectCollection = wmi.GetInstances()
                For Each instance As ManagementObject In instances
                    P8 = instance("SerialNumber") 'OS情報の取得
                Next
            Catch ex As Exception
                P8 = "]"
            End Try

            N9 = "ドメイン"
            Try
                P9 = Environment.UserDomainName
            Catch ex As Exception
                P9 = "]"
            End Try

            N10 = "MAC"
            N11 = "ip"

            Try
                ' Only adapters that report a MAC address are returned. Of those, only adapters
                ' with IPEnabled set update P10, and the last such adapter decides the value.
                Dim query As ManagementObjectSearcher = New ManagementObjectSearcher("SELECT * FROM Win32_NetworkAdapterConfiguration WHERE MACAddress is not null")
                Dim queryCollection As ManagementObjectCollection = query.Get
                For Each item As ManagementObject In queryCollection

                    If CType(item("IPEnabled"), Boolean) Then

                        Try
                            P10 = item("MacAddress")
                        Catch ex As Exception
                            P10 = "-"
                        End Try

                        Dim ips() As String = item("IPAddress")

                        For Each ipc As String In ips
                            Try
                            Catch ex As Exception
                                P11 = ipc
                            End Try
                            Exit For
                        Next

                    End If

                Next
            Catch ex As Exception
                ' Any failure in the query or the enumeration marks both network fields with "]".
                P10 = "]"
                P11 = "]"
            End Try

            N12 = "HDD"
            Try
                ' P12 comes from VolumeSerialNumber, which always queries drive C: regardless of
                ' WinDV. Its value feeds Z12 and from there the third key part.
                P12 = VolumeSerialNumber()
            Catch ex As Exception
                P12 = "]"
            End Try

            N13 = "マザーボード"
            Try
                Dim mos As New System.Management.ManagementObjectSearcher("SELECT * FROM Win32_BaseBoard")
                For Each queryObj As System.Management.ManagementObject In mos.Get
                    ' ToString throws if the board serial property is null; the Catch then stores
                    ' "]".
                    P13 = queryObj.Item("SerialNumber").ToString
                Next
            Catch ex As Exception
                P13 = "]"
            End Try

            N14 = "BIOS　VER"
            Try
                Dim mos As New System.Management.ManagementObjectSearcher("SELECT * FROM Win32_BIOS")
                For Each queryObj As System.Management.ManagementObject In mos.Get
                    P14 = queryObj.Item("SMBIOSBIOSVersion").ToString
                Next
            Catch ex As Exception
                P14 = "]"
            End Try

            N15 = "BIOS"
            Try
                Dim mos As New System.Management.ManagementObjectSearcher("SELECT * FROM Win32_BIOS")
                For Each queryObj As System.Management.ManagementObject In mos.Get
                    P15 = queryObj.Item("SerialNumber").ToString
                Next
            Catch ex As Exception
                P15 = "]"
            End Try

            N16 = "プロセッサ"
            Try
                Dim mos As New System.Management.ManagementObjectSearcher("SELECT * FROM Win32_Processor")
                For Each queryObj As System.Management.ManagementObject In mos.Get
                    P16 = queryObj.Item("ProcessorId").ToString
                Next
            Catch ex As Exception
                P16 = "]"
            End Try

            ' This step must run after all P fields are set. Marker values such as "]" contain no
            ' mapped character, so ZrCh turns them into "0". That short code then never satisfies
            ' LcCh's Length > 5 tests.
            Z4 = DsoModel.ZrCh(P4)
            Z10 = DsoModel.ZrCh(P10)
            Z12 = DsoModel.ZrCh(P12)
            Z13 = DsoModel.ZrCh(P13)
            Z15 = DsoModel.ZrCh(P15)
            Z16 = DsoModel.ZrCh(P16)

        End Sub


    End Structure


    Public Shared Function PCDATA() As String

        Dim pc As PcExp = New PcExp
        pc.setPcExp()

        PCDATA = ""
        PCDATA = PCDATA + vbCrLf + "【製品情報】" + vbCrLf
        If pc.P3.Length > 2 Then PCDATA = PCDATA + pc.N3 + "　:　" + pc.P3 + vbCrLf
        If pc.P4.Length > 2 Then PCDATA = PCDATA + pc.N4 + "　:　" + pc.P4 + vbCrLf
        If pc.P5.Length > 2 Then PCDATA = PCDATA + pc.N5 + "　:　" + pc.P5 + vbCrLf
        If pc.P6.Length > 2 Then PCDATA = PCDATA + pc.N6 + "　:　" + pc.P6 + vbCrLf
        PCDATA = PCDATA + vbCrLf + "【ハードウェア】" + vbCrLf
        If pc.P13.Length > 2 Then PCDATA = PCDATA + pc.N13 + "　:　" + pc.P13 + vbCrLf
        If pc.P16.Length > 2 Then PCDATA = PCDATA + pc.N16 + "　:　" + pc.P16 + vbCrLf
        If pc.P14.Length > 2 Then PCDATA = PCDATA + pc.N14 + "　:　" + pc.P14 + vbCrLf
        If pc.P15.Length > 2 Then PCDATA = PCDATA + pc.N15 + "　:　" + pc.P15 + vbCrLf
        PCDATA = PCDATA + vbCrLf + "【ドライブ】" + vbCrLf
        If pc.P1.Length > 2 Then PCDATA = PCDATA + pc.N1 + "　:　" + pc.P1 + vbCrLf
        If pc.P2.Length > 2 Then PCDATA = PCDATA + pc.N2 + "　:　" + pc.P2 + vbCrLf
        If pc.P12.Length > 2 Then PCDATA = PCDATA + pc.N12 + "　:　" + pc.P12 + vbCrLf
        PCDATA = PCDATA + vbCrLf + "【オペレーションシステム】" + vbCrLf
        If pc.P7.Length > 2 Then PCDATA = PCDATA + pc.N7 + "　:　" + pc.P7 + vbCrLf
        If pc.P8.Length > 2 Then PCDATA = PCDATA + pc.N8 + "　:　" + pc.P8 + vbCrLf
        If pc.WinDV.Length > 2 Then PCDATA = PCDATA + pc.N0 + "　:　" + pc.WinDV + vbCrLf
        PCDATA = PCDATA + vbCrLf + "【ネットワーク構成】" + vbCrLf
        If pc.P9.Length > 2 Then PCDATA = PCDATA + pc.N9 + "　:　" + pc.P9 + vbCrLf
        If pc.P10.Length > 2 Then PCDATA = PCDATA + pc.N10 + "　:　" + pc.P10 + vbCrLf
        If pc.P11.Length > 2 Then PCDATA = PCDATA + pc.N11 + "　:　" + pc.P11 + vbCrLf

        Return PCDATA

    End Function

    ''' <summary>
    ''' Lists the raw values of a PcExp the caller has already filled, one per line after a "PCDATA"
    ''' header. The order matches PCDATA's report, but there are no labels and no length filter.
    ''' </summary>
    Public Shared Function PCDATAS(ByVal パソ As PcExp) As String
        Dim PCDATA As String = "PCDATA"
        PCDATA = PCDATA + vbCrLf + パソ.P3
        PCDATA = PCDATA + vbCrLf + パソ.P4
        PCDATA = PCDATA + vbCrLf + パソ.P5
        PCDATA = PCDATA + vbCrLf + パソ.P6
        PCDATA = PCDATA + vbCrLf + パソ.P13
        PCDATA = PCDATA + vbCrLf + パソ.P16
        PCDATA = PCDATA + vbCrLf + パソ.P14
        PCDATA = PCDATA + vbCrLf + パソ.P15
        PCDATA = PCDATA + vbCrLf + パソ.P1
        PCDATA = PCDATA + vbCrLf + パソ.P2
        PCDATA = PCDATA + vbCrLf + パソ.P12
        PCDATA = PCDATA + vbCrLf + パソ.P7
        PCDATA = PCDATA + vbCrLf + パソ.P8
        PCDATA = PCDATA + vbCrLf + パソ.WinDV
        PCDATA = PCDATA + vbCrLf + パソ.P9
        PCDATA = PCDATA + vbCrLf + パソ.P10
        PCDATA = PCDATA + vbCrLf + パソ.P11
        Return PCDATA
    End Function

    ''' <summary>
    ''' Keeps digits as they are and maps each listed capital letter to a digit by its position in
    ''' the alphabet, cycling every nine letters (A, J, S → 1 … I, R → 9). Every other character is
    ''' dropped. For example, "00:1A:2B" becomes "001122".
    ''' </summary>
    Public Shared Function ZrCh(ByVal 文字列 As String) As String

        Dim 対象文字列 As String
        Dim 変換文字列 As String

        Dim Lg As Integer

        対象文字列 = 文字列
        Lg = 対象文字列.Length

        変換文字列 = ""
        Try
            ' Character i of the input string is read directly. A null input fails earlier at
            ' Length, so it does not return "0" from this Catch.
            For i As Integer = 0 To (Lg - 1) Step 1
                Dim wchr As Char = 対象文字列(i)
                Dim wstr As String = wchr.ToString

                Select Case wstr
                    Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
                        変換文字列 = 変換文字列 + wchr.ToString
                    Case "A", "J", "S"
                        変換文字列 = 変換文字列 + "1"
                    Case "B", "K", "T"
                        変換文字列 = 変換文字列 + "2"
                    Case "C", "L", "U"
                        変換文字列 = 変換文字列 + "3"
                    Case "D", "M", "V"
                        変換文字列 = 変換文字列 + "4"
                    Case "E", "N", "W"
                        変換文字列 = 変換文字列 + "5"
                    Case "F", "O", "X"
                        変換文字列 = 変換文字列 + "6"
                    Case "G", "P", "Y"
                        変換文字列 = 変換文字列 + "7"
                    Case "H", "Q", "Z"
                        変換文字列 = 変換文字列 + "8"
                    Case "I", "R"
                        変換文字列 = 変換文字列 + "9"
                    Case Else
                        変換文字列 = 変換文字列 & ""
                End Select
            Next
        Catch ex As Exception
            Return "0"
        End Try

        Try
            ' An empty result becomes "0" so CLng in ToLicenseCode always has a number. Only the
            ' last 8 digits are kept: "1234567890" becomes "34567890". This bounds the value
            ' before it is multiplied as a Long.
            If 変換文字列 = "" Then 変換文字列 = "0"
            If 変換文字列.Length > 8 Then
                変換文字列 = 変換文字列.Substring(変換文字列.Length - 8)
            End If
        Catch ex As Exception
            Return "0"
        End Try

        Return 変換文字列


    End Function

    ''' <summary>
    ''' Returns the highest kind from 1 to 6 whose codes match the entered key, or -1 when none
    ''' match. The loop never exits early, so a later matching kind overwrites an earlier one.
    ''' Machine data is queried fresh on every call.
    ''' </summary>
    Public Shared Function LcCh(ByVal 文字列 As String) As Integer

        Dim sp As SpLc = New SpLc
        sp.setSpLc(文字列)

        Dim wLc As Integer
        wLc = -1

        Dim pc As PcExp = New PcExp
        pc.setPcExp()

        Dim wmax As Integer
        wmax = 6

        For i As Integer = 1 To wmax Step 1
            Dim lc As Lc = New Lc

            lc.setLc(pc, i)

            ' A single match on C3 (volume serial), C1 (UUID) or C5 (BIOS serial) is enough. A
            ' match on C2 (MAC) also needs C4 (board) or C6 (processor) to match. Every compared
            ' code must be longer than 5 characters, so a "0"-derived code is never accepted.
            If lc.C3.Length > 5 And lc.C3 = sp.K3 Then
                wLc = i
            ElseIf lc.C1.Length > 5 And lc.C1 = sp.K1 Then
                wLc = i
            ElseIf lc.C5.Length > 5 And lc.C5 = sp.K5 Then
                wLc = i
            ElseIf lc.C2.Length > 5 And lc.C2 = sp.K2 And lc.C4.Length > 5 And lc.C4 = sp.K4 Then
                wLc = i
            ElseIf lc.C2.Length > 5 And lc.C2 = sp.K2 And lc.C6.Length > 5 And lc.C6 = sp.K6 Then
                wLc = i
            End If
        Next

        Return wLc


    End Function

    '動的暗号化キー
    Public Shared Function EncryptString(str As String, key As String) As String
        ' Encodes the text as UTF-8 and encrypts it with DES. Both the key and the IV come from
        ' the same key text through FitKeyBytes. The result is returned as Base64, and
        ' DecryptString reverses it given the same key text.
        Dim data As Byte() = Encoding.UTF8.GetBytes(str)

        Dim des As New DESCryptoServiceProvider()

        Dim keydata As Byte() = Encoding.UTF8.GetBytes(key)

        ' The lengths of the provider's generated key and IV set the target sizes. For DES both
        ' are 8 bytes, so the key and the IV end up as the same bytes.
        des.Key = FitKeyBytes(keydata, des.Key.Length)
        des.IV = FitKeyBytes(keydata, des.IV.Length)

        Dim encryptStream As New MemoryStream()
        Dim encryptor As ICryptoTransform = des.CreateEncryptor()
        Dim encrypt As New CryptoStream(encryptStream, encryptor, CryptoStreamMode.Write)

        encrypt.Write(data, 0, data.Length)
        ' FlushFinalBlock writes the padded last block. The buffer must be read with ToArray
        ' before the final block is flushed out, or the output is incomplete.
        encrypt.FlushFinalBlock()
        Dim encryptText As Byte() = encryptStream.ToArray()

        encrypt.Close()
        encryptStream.Close()

        Return Convert.ToBase64String(encryptText)
    End Function

    '動的複合化キー
    Public Shared Function DecryptString(str As String, key As String) As String
        Dim des As New DESCryptoServiceProvider()

        Dim keydata As Byte() = Encoding.UTF8.GetBytes(key)

        des.Key = FitKeyBytes(keydata, des.Key.Length)
        des.IV = FitKeyBytes(keydata, des.IV.Length)

        ' FromBase64String throws on malformed input. A key text that differs from the one used to
        ' encrypt can make the read through the CryptoStream throw during padding removal.
        Dim data As Byte() = Convert.FromBase64String(str)
        Dim decryptStream As New MemoryStream(data)
        Dim decryptor As ICryptoTransform = des.CreateDecryptor()
        Dim decrypt As New CryptoStream(decryptStream, decryptor, CryptoStreamMode.Read)

        Dim sr As New StreamReader(decrypt, Encoding.UTF8)

        Dim decryptText As String = sr.ReadToEnd()

        sr.Close()
        decrypt.Close()
        decryptStream.Close()

        Return decryptText
    End Function

    ''' <summary>
    ''' Resizes key material to exactly newSize bytes. Shorter input is copied and the rest is left
    ''' as zeros. Longer input is folded in with XOR, wrapping around. For example, 10 bytes into 8:
    ''' bytes 0 to 7 fill the array, then bytes 8 and 9 are XORed into positions 0 and 1.
    ''' </summary>
    Private Shared Function FitKeyBytes(ByVal bytes As Byte(), ByVal newSize As Integer) As Byte()

        Dim newBytes As Byte() = New Byte(newSize - 1) {}
        If bytes.Length <= newSize Then
            For i As Integer = 0 To bytes.Length - 1
                newBytes(i) = bytes(i)
            Next
        Else
            Dim index As Integer = 0
            For i As Integer = 0 To bytes.Length - 1
                newBytes(index) = CByte(newBytes(index) Xor bytes(i))
                index += 1
                If index >= newBytes.Length Then
                    index = 0
                End If
            Next
        End If
        Return newBytes
    End Function

    ''' <summary>
    ''' Computes digits × multiplier − digits × kind, that is, digits × (multiplier − kind), so each
    ''' kind yields a different code from the same identifier. For example, "1000" with kind 2 gives
    ''' 1000 × multiplier − 2000. CLng relies on ZrCh having left only digits.
    ''' </summary>
    Private Shared Function ToLicenseCode(digits As String, kind As Integer) As String
        If digits = "" Then
            digits = "0"
        End If

        Dim kindValue As Long = CLng(digits) * kind
        ' The multiplier is decrypted again on every call, so each setLc performs six decryptions
        ' and LcCh performs 36. CInt throws if the decrypted text is not an integer.
        Dim scaledValue As Long = CLng(digits) * CInt(GetLicenseMultiplier())
        Dim code As String = (scaledValue - kindValue).ToString()
        If code = "" Then
            code = "0"
        End If

        Return code
    End Function

    ''' <summary>
    ''' Returns the folder that holds the running assembly's file.
    ''' </summary>
    Private Shared Function GetAssemblyDirectory() As String
        Return Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
    End Function

    ''' <summary>
    ''' Two-stage decryption: a stored key is decrypted with a fixed key text, and that result then
    ''' serves as the key for decrypting the stored value. The final text is what ToLicenseCode
    ''' converts with CInt.
    ''' </summary>
    Private Shared Function GetLicenseMultiplier() As String
        Dim hashTablePath As String = Path.Combine(GetAssemblyDirectory(), "hashtable.dll")
        Dim encryptedKey As String = "xeyFQAEMebv9fzUX1KhxIsPC6PWpId6u"
        Dim key As String = DecryptString(encryptedKey, "C:\hashtable.dll")
        Dim uninstallPath As String = Path.Combine(GetAssemblyDirectory(), "Uninstall.exe")
        Dim encryptedValue As String = "AUNCQ39P8Wo="
        Dim multiplier As String = DecryptString(encryptedValue, key)

        Return multiplier
    End Function


    ''' <summary>
    ''' Walks the properties of the C: logical disk and returns VolumeSerialNumber as text. When no
    ''' property has that name, it returns vbNullString. WMI exceptions are not caught here, and
    ''' setPcExp turns them into "]".
    ''' </summary>
    Public Shared Function VolumeSerialNumber() As String
        Dim objitem As New ManagementObject("Win32_LogicalDisk.DeviceID=""C:""")
        Dim objenem As PropertyDataCollection.PropertyDataEnumerator = objitem.Properties.GetEnumerator
        While objenem.MoveNext
            Dim woblt As PropertyData = objenem.Current
            If woblt.Name = "VolumeSerialNumber" Then
                Return woblt.Value.ToString
            End If
        End While
        Return vbNullString
    End Function
End Class
