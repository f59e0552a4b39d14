Imports System.Text
Imports System.IO
Imports System.Security.Cryptography
Imports System.Reflection
Imports Scripting

''' <summary>
''' Shared helpers that read hardware and OS identifiers through WMI and the Scripting runtime. They
''' turn those identifiers into report text, and they check a typed key against codes derived from
''' the identifiers, once for each edition number.
''' </summary>
Friend Class DsoModel

    ''' <summary>
    ''' Report text with each value on its own line under its label. The label line ends in " : ",
    ''' and the next line starts with a circled marker ①–⑰ before the value. Sections and field
    ''' order match PCDATA.
    ''' </summary>
    Public Shared Function PCDATAZ() As String
        Dim text As String
        Dim pc As New PcExp
        pc.setPcExp()
        text = ""
        text &= vbCrLf & "【製品情報】" & vbCrLf
        ' The length test drops the one-character placeholders "[" and "]" that setPcExp leaves in
        ' unset or failed fields. It also drops any real value of one or two characters, such as a
        ' volume label "AB".
        If pc.P3.Length > 2 Then text = text & pc.N3 & "　:　" & vbCrLf & "①" & pc.P3 & vbCrLf
        If pc.P4.Length > 2 Then text = text & pc.N4 & "　:　" & vbCrLf & "②" & pc.P4 & vbCrLf
        If pc.P5.Length > 2 Then text = text & pc.N5 & "　:　" & vbCrLf & "③" & pc.P5 & vbCrLf
        If pc.P6.Length > 2 Then text = text & pc.N6 & "　:　" & vbCrLf & "④" & pc.P6 & vbCrLf
        text &= vbCrLf & "【ハードウェア】" & vbCrLf
        If pc.P13.Length > 2 Then text = text & pc.N13 & "　:　" & vbCrLf & "⑤" & pc.P13 & vbCrLf
        If pc.P16.Length > 2 Then text = text & pc.N16 & "　:　" & vbCrLf & "⑥" & pc.P16 & vbCrLf
        If pc.P14.Length > 2 Then text = text & pc.N14 & "　:　" & vbCrLf & "⑦" & pc.P14 & vbCrLf
        If pc.P15.Length > 2 Then text = text & pc.N15 & "　:　" & vbCrLf & "⑧" & pc.P15 & vbCrLf
        text &= vbCrLf & "【ドライブ】" & vbCrLf
        If pc.P1.Length > 2 Then text = text & pc.N1 & "　:　" & vbCrLf & "⑨" & pc.P1 & vbCrLf
        If pc.P2.Length > 2 Then text = text & pc.N2 & "　:　" & vbCrLf & "⑩" & pc.P2 & vbCrLf
        If pc.P12.Length > 2 Then text = text & pc.N12 & "　:　" & vbCrLf & "⑪" & pc.P12 & vbCrLf
        text &= vbCrLf & "【オペレーションシステム】" & vbCrLf
        If pc.P7.Length > 2 Then text = text & pc.N7 & "　:　" & vbCrLf & "⑫" & pc.P7 & vbCrLf
        If pc.P8.Length > 2 Then text = text & pc.N8 & "　:　" & vbCrLf & "⑬" & pc.P8 & vbCrLf
        If pc.WinDV.Length > 2 Then text = text & pc.N0 & "　" & vbCrLf & "⑭:　" & pc.WinDV & vbCrLf
        text &= vbCrLf & "【ネットワーク構成】" & vbCrLf
        If pc.P9.Length > 2 Then text = text & pc.N9 & "　:　" & vbCrLf & "⑮" & pc.P9 & vbCrLf
        If pc.P10.Length > 2 Then text = text & pc.N10 & "　:　" & vbCrLf & "⑯" & pc.P10 & vbCrLf
        If pc.P11.Length > 2 Then text = text & pc.N11 & "　:　" & vbCrLf & "⑰" & pc.P11 & vbCrLf
        Return text
    End Function

    ''' <summary>
    ''' Produces the same sections, order and length filter as PCDATAZ, but writes each field as one
    ''' "label : value" line with no markers.
    ''' </summary>
    Public Shared Function PCDATA() As String
        Dim text As String
        Dim pc As New PcExp
        pc.setPcExp()
        text = ""
        text &= vbCrLf & "【製品情報】" & vbCrLf
        If pc.P3.Length > 2 Then text = text & pc.N3 & "　:　" & pc.P3 & vbCrLf
        If pc.P4.Length > 2 Then text = text & pc.N4 & "　:　" & pc.P4 & vbCrLf
        If pc.P5.Length > 2 Then text = text & pc.N5 & "　:　" & pc.P5 & vbCrLf
        If pc.P6.Length > 2 Then text = text & pc.N6 & "　:　" & pc.P6 & vbCrLf
        text &= vbCrLf & "【ハードウェア】" & vbCrLf
        If pc.P13.Length > 2 Then text = text & pc.N13 & "　:　" & pc.P13 & vbCrLf
        If pc.P16.Length > 2 Then text = text & pc.N16 & "　:　" & pc.P16 & vbCrLf
        If pc.P14.Length > 2 Then text = text & pc.N14 & "　:　" & pc.P14 & vbCrLf
        If pc.P15.Length > 2 Then text = text & pc.N15 & "　:　" & pc.P15 & vbCrLf
        text &= vbCrLf & "【ドライブ】" & vbCrLf
        If pc.P1.Length > 2 Then text = text & pc.N1 & "　:　" & pc.P1 & vbCrLf
        If pc.P2.Length > 2 Then text = text & pc.N2 & "　:　" & pc.P2 & vbCrLf
        If pc.P12.Length > 2 Then text = text & pc.N12 & "　:　" & pc.P12 & vbCrLf
        text &= vbCrLf & "【オペレーションシステム】" & vbCrLf
        If pc.P7.Length > 2 Then text = text & pc.N7 & "　:　" & pc.P7 & vbCrLf
        If pc.P8.Length > 2 Then text = text & pc.N8 & "　:　" & pc.P8 & vbCrLf
        If pc.WinDV.Length > 2 Then text = text & pc.N0 & "　:　" & pc.WinDV & vbCrLf
        text &= vbCrLf & "【ネットワーク構成】" & vbCrLf
        If pc.P9.Length > 2 Then text = text & pc.N9 & "　:　" & pc.P9 & vbCrLf
        If pc.P10.Length > 2 Then text = text & pc.N10 & "　:　" & pc.P10 & vbCrLf
        If pc.P11.Length > 2 Then text = text & pc.N11 & "　:　" & pc.P11 & vbCrLf
        Return text
    End Function

    ''' <summary>
    ''' Uses a PcExp the caller has already filled and does not query it again. It writes the header
    ''' "PCDATA" and then all 17 values, one per line, in the report order. Nothing is filtered, so
    ''' placeholders such as "[" and "]" appear as they are.
    ''' </summary>
    Public Shared Function PCDATAS(ByVal パソ As PcExp) As String
        Dim text As String = "PCDATA"
        text = text & vbCrLf & パソ.P3
        text = text & vbCrLf & パソ.P4
        text = text & vbCrLf & パソ.P5
        text = text & vbCrLf & パソ.P6
        text = text & vbCrLf & パソ.P13
        text = text & vbCrLf & パソ.P16
        text = text & vbCrLf & パソ.P14
        text = text & vbCrLf & パソ.P15
        text = text & vbCrLf & パソ.P1
        text = text & vbCrLf & パソ.P2
        text = text & vbCrLf & パソ.P12
        text = text & vbCrLf & パソ.P7
        text = text & vbCrLf & パソ.P8
        text = text & vbCrLf & パソ.WinDV
        text = text & vbCrLf & パソ.P9
        text = text & vbCrLf & パソ.P10
        text = text & vbCrLf & パソ.P11
        Return text
    End Function

    Public Shared Function ZrCh(ByVal 文字列 As String) As String
        Dim result As String
        Dim len As Integer = 文字列.Length
        result = ""
        Try
            For i As Integer = 0 To len - 1
                Dim ch As Char = 文字列(i)
                Select Case ch.ToString
                    Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
                        result &= ch.ToString
                    Case "A", "J", "S"
                        result &= "1"
                    Case "B", "K", "T"
                        result &= "2"
                    Case "C", "L", "U"
                        result &= "3"
                    Case "D", "M", "V"
                        result &= "4"
                    Case "E", "N", "W"
                        result &= "5"
                    Case "F", "O", "X"
                        result &= "6"
                    Case "G", "P", "Y"
                        result &= "7"
                    Case "H", "Q", "Z"
                        result &= "8"
                    Case "I", "R"
                        result &= "9"
                    ' Lowercase letters, colons, hyphens, spaces and signs add nothing, so an
                    ' all-symbol input such as "]" ends up empty.
                    Case Else
                        result &= ""
                End Select
            Next
        Catch ex As Exception
            result = "0"
        End Try
        Try
            ' An empty result becomes "0", so CalcCode always receives something CLng can parse.
            If result = "" Then result = "0"
            ' Only the last eight digits are kept, e.g. "1234567890" becomes "34567890". The value
            ' therefore stays below 100,000,000, and the multiplication in CalcCode fits in a
            ' Long.
            If result.Length > 8 Then result = result.Substring(result.Length - 8)
        Catch ex As Exception
            result = "0"
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Maps the edition number returned by LcCh to a display name. Every value other than 1 or 2,
    ''' including LcCh's -1 for "no match", gives "Free Edition".
    ''' </summary>
    Public Shared Function LcName(ByVal 番号 As Integer) As String
        Select Case 番号
            Case 1
                Return "Standard Edition"
            Case 2
                Return "Professional Edition"
        End Select
        Return "Free Edition"
    End Function

    ''' <summary>
    ''' Splits the typed key into six parts and reads the machine identifiers once. For each edition
    ''' number it builds the expected codes and compares them part by part, K1 with C1 up to K6 with
    ''' C6. It returns the matching edition number, or -1 when nothing matches.
    ''' </summary>
    Public Shared Function LcCh(ByVal 文字列 As String) As Integer
        Dim result As Integer
        Dim key As New SpLc
        key.setSpLc(文字列)
        result = -1
        Dim pc As New PcExp
        pc.setPcExp()
        ' Editions 1 and 2 are the two paid editions that LcName names. Because a later match
        ' overwrites result, edition 2 wins if both match.
        Dim count As Integer = 2
        For kind As Integer = 1 To count
            Dim lic As New Lc
            lic.setLc(pc, kind)
            ' Each accepted combination needs codes longer than five characters. A key part
            ' defaulted to "0" by setSpLc can never match. The accepted combinations are: the HDD
            ' code alone, the UUID code alone, the BIOS serial code alone, or the MAC code
            ' together with either the motherboard code or the processor code.
            If lic.C3.Length > 5 And lic.C3 = key.K3 Then
                result = kind
            ElseIf lic.C1.Length > 5 And lic.C1 = key.K1 Then
                result = kind
            ElseIf lic.C5.Length > 5 And lic.C5 = key.K5 Then
                result = kind
            ElseIf lic.C2.Length > 5 And lic.C2 = key.K2 And lic.C4.Length > 5 And lic.C4 = key.K4 Then
                result = kind
            ElseIf lic.C2.Length > 5 And lic.C2 = key.K2 And lic.C6.Length > 5 And lic.C6 = key.K6 Then
                result = kind
            End If
        Next
        Return result
    End Function

    ''' <summary>
    ''' Encrypts the UTF-8 bytes of str with DES and returns Base64 text. Key and IV are both
    ''' derived from the same key string, so DecryptString must be given the identical string.
    ''' </summary>
    Public Shared Function EncryptString(ByVal str As String, ByVal key As String) As String
        Dim bytesIn As Byte() = Encoding.UTF8.GetBytes(str)
        Dim des As New DESCryptoServiceProvider()
        Dim bytesKey As Byte() = Encoding.UTF8.GetBytes(key)
        ' DES uses 8-byte keys and IVs, so both are folded or padded from the same bytes and end
        ' up equal.
        des.Key = ResizeBytesArray(bytesKey, des.Key.Length)
        des.IV = ResizeBytesArray(bytesKey, des.IV.Length)
        Dim msOut As New MemoryStream()
        Dim encryptor As ICryptoTransform = des.CreateEncryptor()
        Dim cryptStream As New CryptoStream(msOut, encryptor, CryptoStreamMode.Write)
        cryptStream.Write(bytesIn, 0, bytesIn.Length)
        ' FlushFinalBlock writes the last padded block into msOut. Without it, ToArray would miss
        ' the final block and decryption would fail.
        cryptStream.FlushFinalBlock()
        Dim bytesOut As Byte() = msOut.ToArray()
        cryptStream.Close()
        msOut.Close()
        Return Convert.ToBase64String(bytesOut)
    End Function

    ''' <summary>
    ''' Reverses EncryptString: Base64 to bytes, then DES with the key and IV derived from key, then
    ''' UTF-8 text. Input that is not Base64 raises a FormatException. A different key string
    ''' usually raises a CryptographicException when the padding is checked.
    ''' </summary>
    Public Shared Function DecryptString(ByVal str As String, ByVal key As String) As String
        Dim des As New DESCryptoServiceProvider()
        Dim bytesKey As Byte() = Encoding.UTF8.GetBytes(key)
        des.Key = ResizeBytesArray(bytesKey, des.Key.Length)
        des.IV = ResizeBytesArray(bytesKey, des.IV.Length)
        Dim bytesIn As Byte() = Convert.FromBase64String(str)
        Dim msIn As New MemoryStream(bytesIn)
        Dim decryptor As ICryptoTransform = des.CreateDecryptor()
        Dim cryptStream As New CryptoStream(msIn, decryptor, CryptoStreamMode.Read)
        Dim reader As New StreamReader(cryptStream, Encoding.UTF8)
        Dim result As String = reader.ReadToEnd()
        reader.Close()
        cryptStream.Close()
        msIn.Close()
        Return result
    End Function

    ''' <summary>
    ''' Fits bytes to newSize. A shorter input is copied and zero-padded at the end. A longer input
    ''' is folded by XOR, wrapping around. For example, 10 bytes into 8 XORs bytes 8 and 9 into
    ''' positions 0 and 1.
    ''' </summary>
    Private Shared Function ResizeBytesArray(ByVal bytes() As Byte, ByVal newSize As Integer) As Byte()
        Dim newBytes(newSize - 1) As Byte
        If bytes.Length <= newSize Then
            Dim i As Integer
            For i = 0 To bytes.Length - 1
                newBytes(i) = bytes(i)
            Next
        Else
            Dim pos As Integer = 0
            Dim i As Integer
            For i = 0 To bytes.Length - 1
                newBytes(pos) = newBytes(pos) Xor bytes(i)
                pos += 1
                If pos >= newBytes.Length Then pos = 0
            Next
        End If
        Return newBytes
    End Function

    ''' <summary>
    ''' Returns value × factor − value × kind, that is value × (factor − kind), as text. If
    ''' ReadFactor returned "7", then value "001122" with kind 1 gives 7854 − 1122 = 6732. The
    ''' result is negative when the factor is smaller than kind.
    ''' </summary>
    Private Shared Function CalcCode(ByVal value As String, ByVal kind As Integer) As String
        If value = "" Then value = "0"
        Dim result As String
        ' value always comes from ZrCh, so it is at most eight digits and CLng accepts it.
        Dim byKind As Long = CLng(value) * kind
        ' ReadFactor reads and decrypts both files on every call. One LcCh call therefore reads
        ' them twelve times: six codes for each of two editions. Factor text that is not an
        ' Integer raises an InvalidCastException out of LcCh.
        Dim byFactor As Long = CLng(value) * CInt(ReadFactor())
        result = (byFactor - byKind).ToString
        If result = "" Then result = "0"
        Return result
    End Function

    ''' <summary>
    ''' Looks up the data files in the folder of the running assembly, so the current working
    ''' directory does not matter.
    ''' </summary>
    Private Shared Function AppDirectory() As String
        Return Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location)
    End Function

    ''' <summary>
    ''' Decrypts the factor in two stages. The text of hashtable.dll is decrypted with a fixed key
    ''' string to give a second key. The text of Uninstall.exe is then decrypted with that second
    ''' key to give the factor. Both files must contain Base64 text. A missing file or bad content
    ''' raises an exception, and nothing here catches it.
    ''' </summary>
    Private Shared Function ReadFactor() As String
        Dim tablePath As String = Path.Combine(AppDirectory(), "hashtable.dll")
        Dim tableReader As New StreamReader(tablePath, Encoding.Default)
        Dim tableText As String = tableReader.ReadToEnd()
        tableReader.Close()
        Dim factorKey As String = DecryptString(tableText, "C:\hashtable.dll")
        Dim dataPath As String = Path.Combine(AppDirectory(), "Uninstall.exe")
        Dim dataReader As New StreamReader(dataPath, Encoding.Default)
        Dim dataText As String = dataReader.ReadToEnd()
        dataReader.Close()
        Return DecryptString(dataText, factorKey)
    End Function

    ''' <summary>
    ''' Holds the machine snapshot. P fields are the raw values, N fields the display labels, and Z
    ''' fields the ZrCh digit codes. setPcExp fills Z only for the six identifiers that Lc uses:
    ''' UUID, MAC, HDD, motherboard, BIOS serial and processor.
    ''' </summary>
    Friend Structure PcExp
        ''' <summary>
        ''' The system drive string, e.g. "C:". It keys the Win32_LogicalDisk lookups and is
        ''' compared with FileSystemObject drive paths.
        ''' </summary>
        Dim WinDV As String     ''ドライブ
        Dim P1 As String        'ボリュームラベル
        Dim P2 As String        'ボリュームシリアル
        Dim P3 As String        '製品名
        Dim P4 As String        'UUID
        Dim P5 As String        '製造者
        Dim P6 As String        '製品バージョン
        Dim P7 As String        'OS
        Dim P8 As String        'OS
        Dim P9 As String        'ドメイン
        Dim P10 As String       'MACアドレス
        Dim P11 As String       'ipアドレス
        Dim P12 As String        'HDD
        Dim P13 As String       'マザーボード
        Dim P14 As String       'BIOS
        Dim P15 As String       'BIOS
        Dim P16 As String       'プロセッサーID

        Dim N0 As String        'ドライブ
        Dim N1 As String        'ボリュームラベル
        Dim N2 As String        'ボリュームシリアル
        Dim N3 As String        '製品名
        Dim N4 As String        'UUID
        Dim N5 As String        '製造者
        Dim N6 As String        '製品バージョン
        Dim N7 As String        'OS
        Dim N8 As String        'OS
        Dim N9 As String        'ドメイン
        Dim N10 As String       'MACアドレス
        Dim N11 As String       'ipアドレス
        Dim N12 As String        'HDD
        Dim N13 As String       'マザーボード
        Dim N14 As String       'BIOS
        Dim N15 As String       'BIOS
        Dim N16 As String       'プロセッサーID

        Dim Z1 As String        'ボリュームラベル
        Dim Z2 As String        'ボリュームシリアル
        Dim Z3 As String        '製品名
        Dim Z4 As String        'UUID
        Dim Z5 As String        '製造者
        Dim Z6 As String        '製品バージョン
        Dim Z7 As String        'OS
        Dim Z8 As String        'OS
        Dim Z9 As String        'ドメイン
        Dim Z10 As String       'MACアドレス
        Dim Z11 As String       'ipアドレス
        Dim Z12 As String        'HDD
        Dim Z13 As String       'マザーボード
        Dim Z14 As String       'BIOS
        Dim Z15 As String       'BIOS
        Dim Z16 As String       'プロセッサーID

        ''' <summary>
        ''' Seeds every P field with "[" before querying, so a field no query writes keeps "[" while
        ''' a failed query writes "]". The reports skip both placeholders, and ZrCh turns both into
        ''' "0".
        ''' </summary>
        Sub setPcExp()
            WinDV = "C:"            ''ドライブ

            P1 = "["                'ボリュームラベル
            P2 = "["                'ボリュームシリアル
            P3 = "["                '製品名
            P4 = "["                'UUID
            P5 = "["                '製造者
            P6 = "["                '製品バージョン
            P7 = "["                'OS
            P8 = "["                'OS
            P9 = "["                'ドメイン
            P10 = "["               'MACアドレス
            P11 = "["               'ipアドレス
            P12 = "["               'HDD
            P13 = "["               'マザーボード
            P14 = "["               'BIOS
            P15 = "["               'BIOS
            P16 = "["               'プロセッサーID

            N0 = "システムドライブ"
            Try
                ' If() substitutes "C:" when the variable is absent, and the Catch covers a
                ' failure of the environment read itself.
                WinDV = If(Environment.GetEnvironmentVariable("SystemDrive"), "C:")  '変数がない（Windows 以外）ときも C:
            Catch ex As Exception
                WinDV = "C:"
            End Try

            N1 = "ボリュームラベル"   'ボリュームラベル
            Try
                ' Uses an object path with the drive as the single key, e.g.
                ' Win32_LogicalDisk="C:". A drive WMI cannot find throws, and the Catch records
                ' "]".
                Dim drv = New System.Management.ManagementObject("Win32_LogicalDisk=""" + WinDV + """")
                ' Property Value is an Object and is converted implicitly to String here.
                P1 = drv.Properties("VolumeName").Value
            Catch ex As Exception
                P1 = "]"
            End Try

            N2 = "ボリュームシリアル"   'ボリュームシリアル
            Try
                Dim drv1 = New System.Management.ManagementObject("Win32_LogicalDisk=""" + WinDV + """")
                P2 = drv1.Properties("VolumeSerialNumber").Value
            Catch ex As Exception
                P2 = "]"
            End Try

            N3 = "製品名"           '製品名
            Try
                Dim cmpSystem = New System.Management.ManagementClass("Win32_ComputerSystemProduct")
                ' インスタンス一覧を取得
                Dim collection As System.Management.ManagementObjectCollection = cmpSystem.GetInstances()
                ' コレクション内の各インスタンスを反復処理
                For Each instance As System.Management.ManagementObject In collection
                    ' When several instances exist, the loop keeps the last instance's value.
                    P3 = instance("Name")
                Next
            Catch ex As Exception
                P3 = "]"
            End Try

            N4 = "UUID"           'UUID
            Try
                Dim cmpSystem = New System.Management.ManagementClass("Win32_ComputerSystemProduct")
                ' インスタンス一覧を取得
                Dim collection As System.Management.ManagementObjectCollection = cmpSystem.GetInstances()
                ' コレクション内の各インスタンスを反復処理
                For Each instance As System.Management.ManagementObject In collection
                    P4 = instance("UUID")
                Next
            Catch ex As Exception
                P4 = "]"
            End Try

            N5 = "製造者"          '製造者
            Try
                Dim cmpSystem = New System.Management.ManagementClass("Win32_ComputerSystemProduct")
                ' インスタンス一覧を取得
                Dim collection As System.Management.ManagementObjectCollection = cmpSystem.GetInstances()
                ' コレクション内の各インスタンスを反復処理
                For Each instance As System.Management.ManagementObject In collection
                    P5 = instance("Vendor")
                Next
            Catch ex As Exception
                P5 = "]"
            End Try

            N6 = "製品バージョン"          '製品バージョン
            Try
                Dim cmpSystem = New System.Management.ManagementClass("Win32_ComputerSystemProduct")
                ' インスタンス一覧を取得
                Dim collection As System.Management.ManagementObjectCollection = cmpSystem.GetInstances()
                ' コレクション内の各インスタンスを反復処理
                For Each instance As System.Management.ManagementObject In collection
                    P6 = instance("Version")
                Next
            Catch ex As Exception
                P6 = "]"
            End Try

            N7 = "OS"          'OS
            Try
                Dim cmpSystem = New System.Management.ManagementClass("Win32_OperatingSystem")
                ' インスタンス一覧を取得
                Dim collection As System.Management.ManagementObjectCollection = cmpSystem.GetInstances()
                ' コレクション内の各インスタンスを反復処理
                For Each instance As System.Management.ManagementObject In collection
                    ' P7 takes the OS caption and P8 the OS serial number, even though N7 and N8
                    ' carry the same label.
                    P7 = instance("Caption")
                Next
            Catch ex As Exception
                P7 = "]"
            End Try

            N8 = "OS"          'OS
            Try
                Dim cmpSystem = New System.Management.ManagementClass("Win32_OperatingSystem")
                ' インスタンス一覧を取得
                Dim collection As System.Management.ManagementObjectCollection = cmpSystem.GetInstances()
                ' コレクション内の各インスタンスを反復処理
                For Each instance As System.Management.ManagementObject In collection
                    ' Like the other WMI loops, a null property here is stored as Nothing rather
                    ' than caught.
                    P8 = instance("SerialNumber")
                Next
            Catch ex As Exception
                P8 = "]"
            End Try

            N9 = "ドメイン"          'ドメイン
            Try
                P9 = Environment.UserDomainName
            Catch ex As Exception
                P9 = "]"
            End Try

            N10 = "MAC"          'MACアドレス
            N11 = "ip"          'ipアドレス
            Try
                ' Only adapters that report a MAC address are returned.
                Dim procMO As New System.Management.ManagementObjectSearcher(
                    "SELECT * FROM Win32_NetworkAdapterConfiguration WHERE MACAddress is not null")
                For Each objItem As System.Management.ManagementObject In procMO.Get
                    Dim enbl As Boolean = objItem("IPEnabled")
                    ' Each IP-enabled adapter overwrites P10 and P11, so the last enabled adapter
                    ' in the results wins. Without any enabled adapter, both fields stay "[".
                    If enbl = True Then
                        Try
                            P10 = objItem("MacAddress")
                        Catch ex As Exception
                            P10 = "-"
                        End Try
                        Dim ipadrs() As String
                        Dim ipadr As String
                        ipadrs = objItem("IPAddress")
                        ' Exit For keeps only the first address in the adapter's IPAddress array.
                        For Each ipadr In ipadrs
                            Try
                                P11 = ipadr
                            Catch ex As Exception
                                P11 = "-"
                            End Try
                            Exit For
                        Next
                    End If
                Next
            Catch ex As Exception
                P10 = "]"
                P11 = "]"
            End Try

            N12 = "HDD"          'HDD
            Try
                ' Uses the Scripting runtime's FileSystemObject. P12 gets the serial number of the
                ' drive whose path equals WinDV, and stays "[" when no path matches. If the serial
                ' number is negative, ZrCh later drops its minus sign.
                Dim fso = New FileSystemObject
                For Each d As Drive In fso.Drives
                    If d.Path = WinDV Then
                        P12 = d.SerialNumber
                    End If
                Next
            Catch ex As Exception
                P12 = "]"
            End Try

            N13 = "マザーボード"          'マザーボード
            Try
                Dim s As New System.Management.ManagementObjectSearcher(
                    "SELECT * FROM Win32_BaseBoard")
                For Each mo As Management.ManagementObject In s.Get
                    ' ToString on a null property throws, so a board without a serial number ends
                    ' up as "]".
                    P13 = mo("SerialNumber").ToString
                Next
            Catch ex As Exception
                P13 = "]"
            End Try

            N14 = "BIOS　VER"          'BIOS
            Try
                Dim s As New System.Management.ManagementObjectSearcher(
                "SELECT * FROM Win32_BIOS")
                For Each mo As Management.ManagementObject In s.Get
                    ' P14 is shown in the reports but is not used for key checks.
                    P14 = mo("SMBIOSBIOSVersion").ToString
                Next
            Catch ex As Exception
                P14 = "]"
            End Try

            N15 = "BIOS"          'BIOS
            Try
                Dim s As New System.Management.ManagementObjectSearcher(
                "SELECT * FROM Win32_BIOS")
                For Each mo As Management.ManagementObject In s.Get
                    ' BIOS serial, used as the C5 code in key checks.
                    P15 = mo("SerialNumber").ToString
                Next
            Catch ex As Exception
                P15 = "]"
            End Try

            N16 = "プロセッサ"          'プロセッサーID
            Try
                Dim s As New System.Management.ManagementObjectSearcher(
                    "SELECT * FROM Win32_Processor")
                For Each mo As Management.ManagementObject In s.Get
                    ' With several processors, the last ProcessorId returned is kept.
                    P16 = mo("ProcessorId").ToString
                Next
            Catch ex As Exception
                P16 = "]"
            End Try

            ' This must run after all the queries, because the Z codes are derived from the final
            ' P values.
            Z4 = ZrCh(P4)
            Z10 = ZrCh(P10)
            Z12 = ZrCh(P12)
            Z13 = ZrCh(P13)
            Z15 = ZrCh(P15)
            Z16 = ZrCh(P16)

        End Sub

    End Structure

    ''' <summary>
    ''' Parses a typed key such as "KEY=111-222-333-444-555-666" into K1–K6.
    ''' </summary>
    Friend Structure SpLc
        Dim K1 As String
        Dim K2 As String
        Dim K3 As String
        Dim K4 As String
        Dim K5 As String
        Dim K6 As String
        Dim 書式 As Boolean

        ''' <summary>
        ''' Removes "KEY", "=", full-width spaces and ASCII spaces, then splits on "-". Parts beyond
        ''' the sixth are ignored, and missing parts default to "0".
        ''' </summary>
        Sub setSpLc(ByVal 文字列 As String)
            文字列 = 文字列.Replace("KEY", "")
            文字列 = 文字列.Replace("=", "")
            文字列 = 文字列.Replace("　", "")
            文字列 = 文字列.Replace(" ", "")

            Dim delimStr As String() = {"-"}
            Dim cols As String() = 文字列.Split(delimStr, StringSplitOptions.None)

            書式 = False
            Select Case cols.Length
                Case Is < 1
                    K1 = "0"
                Case Else
                    K1 = cols(0)
            End Select
            Select Case cols.Length
                Case Is < 2
                    K2 = "0"
                Case Else
                    K2 = cols(1)
            End Select
            Select Case cols.Length
                Case Is < 3
                    K3 = "0"
                Case Else
                    K3 = cols(2)
            End Select
            Select Case cols.Length
                Case Is < 4
                    K4 = "0"
                Case Else
                    K4 = cols(3)
            End Select
            Select Case cols.Length
                Case Is < 5
                    K5 = "0"
                Case Else
                    K5 = cols(4)
            End Select
            Select Case cols.Length
                Case Is < 6
                    K6 = "0"
                Case Else
                    K6 = cols(5)
            End Select

            ' 書式 is True only when there are exactly six non-empty parts. For example,
            ' "111-222-333-444-555-666" gives the six parts, and their concatenation
            ' "111222333444555666" is then checked as a number.
            If cols.Length = 6 And K1 <> "" And K2 <> "" And K3 <> "" And K4 <> "" And K5 <> "" And K6 <> "" Then
                書式 = True
                文字列 = cols(0) + cols(1) + cols(2) + cols(3) + cols(4) + cols(5)
                ' CDbl throws on any letter or other non-numeric character in the concatenation,
                ' which sets 書式 back to False. 文字列 is passed ByVal, so overwriting it does not
                ' change the caller's string.
                Try
                    文字列 = CDbl(文字列)
                Catch ex As Exception
                    書式 = False
                End Try
            End If
        End Sub

    End Structure

    ''' <summary>
    ''' Holds the expected key data for one edition. N fields are copied labels, G fields raw
    ''' values, and C1–C6 the codes for UUID, MAC, HDD, motherboard, BIOS serial and processor, in
    ''' that order. C7 joins C1–C6 with hyphens in the six-part layout that setSpLc splits.
    ''' </summary>
    Friend Structure Lc

        Dim N1 As String
        Dim N2 As String
        Dim N3 As String
        Dim N4 As String
        Dim N5 As String
        Dim N6 As String

        Dim G1 As String
        Dim G2 As String
        Dim G3 As String
        Dim G4 As String
        Dim G5 As String
        Dim G6 As String


        Dim C1 As String
        Dim C2 As String
        Dim C3 As String
        Dim C4 As String
        Dim C5 As String
        Dim C6 As String
        Dim C7 As String

        ''' <summary>
        ''' Copies labels and raw values from pc, then runs CalcCode on each Z code with 種別 as the
        ''' edition. Each CalcCode call reads the factor files again.
        ''' </summary>
        Sub setLc(ByVal pc As PcExp, ByVal 種別 As Integer)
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
            C1 = CalcCode(pc.Z4, 種別)
            C2 = CalcCode(pc.Z10, 種別)
            C3 = CalcCode(pc.Z12, 種別)
            C4 = CalcCode(pc.Z13, 種別)
            C5 = CalcCode(pc.Z15, 種別)
            C6 = CalcCode(pc.Z16, 種別)
            ' For example, codes 6732, 10, 20, 30, 40 and 50 give "6732-10-20-30-40-50".
            C7 = C1 + "-" + C2 + "-" + C3 + "-" + C4 + "-" + C5 + "-" + C6
        End Sub

    End Structure

End Class
