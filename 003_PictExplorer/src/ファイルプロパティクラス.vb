Imports System.IO
Imports System.Text
Imports System.Xml

''' <summary>
''' 写真1枚のメモ（タイトル、コメント、番号、緑赤の目印）と回転量。
''' 設定.コメント記録方式で保存先が変わる。1 ファイルのプロパティ、2 テキストファイル、3 EXIF
''' </summary>
Public Class ファイルプロパティクラス
    ''' <summary>
    ''' The memo strings are kept exactly as read, empty when the chosen store has nothing.
    ''' </summary>
    Public ttl As String = ""
    Public cmt As String = ""
    Public nmb As String = ""
    ''' <summary>
    ''' 0 なし、1 緑（アルバムに入れる）、2 赤（アルバムから除外）
    ''' </summary>
    Public yohi As Integer = 0
    ''' <summary>
    ''' EXIFの向きから求めた右回りの角度（0, 90, 180, 270）
    ''' </summary>
    Public 回転量 As Integer = 0

    ''' <summary>
    ''' Path shared by every read and save method: any non-empty path argument replaces it, and a ""
    ''' argument reuses the last one.
    ''' </summary>
    Private ファイルフルパス As String

    'ファイルのプロパティ（エクスプローラのタイトル、コメント、作成者、件名）のEXIF番号
    Private Const プロパティタイトルID As Integer = &H9C9B
    Private Const プロパティコメントID As Integer = &H9C9C
    Private Const プロパティ作成者ID As Integer = &H9C9D
    Private Const プロパティ件名ID As Integer = &H9C9F
    ''' <summary>
    ''' EXIF Orientation tag; 読込 turns it into 回転量.
    ''' </summary>
    Private Const 向きID As Integer = &H112

    ''' <summary>
    ''' 作るときに今の記録方式で読む
    ''' </summary>
    Public Sub New(ByVal 引ファイルフルパス As String)
        ファイルフルパス = 引ファイルフルパス
        読込("")
    End Sub

    ''' <summary>
    ''' 引数のファイルを、空ならNewのファイルを今の記録方式で読む
    ''' </summary>
    Public Sub 読込(ByVal 引ファイルフルパス As String)
        ' Fields read by an earlier method are overwritten whenever the chosen method finds a
        ' value.
        If 引ファイルフルパス <> "" Then ファイルフルパス = 引ファイルフルパス
        ' 1 reads the fixed Windows property tags and 3 reads tag numbers taken from the settings.
        ' Any other value, including 2, uses the text file.
        Select Case 設定.Default.コメント記録方式
            Case 1 : 読込_シェル指定("")
            Case 3 : 読込_EXIF指定("")
            Case Else : 読込_テキスト指定("")
        End Select

        ' The tags are read again, so 回転量 comes from the JPEG's EXIF whichever method holds the
        ' memo.
        Dim タグ As Dictionary(Of Integer, Object) = タグ読込(ファイルフルパス)
        回転量 = 0
        If タグ.ContainsKey(向きID) Then
            ' Only orientations 3, 6 and 8 rotate; 1, the mirrored values, and a missing tag all
            ' give 0.
            Select Case CInt(タグ(向きID))
                Case 3 : 回転量 = 180
                Case 6 : 回転量 = 90
                Case 8 : 回転量 = 270
            End Select
        End If
    End Sub

    ''' <summary>
    ''' 引数のファイルに、空ならNewのファイルに今の記録方式で保存する
    ''' </summary>
    Public Sub メモ保存(ByVal 引ファイルフルパス As String)
        If 引ファイルフルパス <> "" Then ファイルフルパス = 引ファイルフルパス
        Select Case 設定.Default.コメント記録方式
            ' Method 1 writes straight to the fixed property tags, with the path already set
            ' above.
            Case 1 : タグ書込(ファイルフルパス, メモのタグ(プロパティタイトルID, プロパティコメントID, プロパティ作成者ID, プロパティ件名ID))
            Case 3 : メモ保存_EXIF指定("")
            Case Else : メモ保存_テキスト指定("")
        End Select
    End Sub

    Public Sub 読込_シェル指定(ByVal 引ファイルフルパス As String)
        If 引ファイルフルパス <> "" Then ファイルフルパス = 引ファイルフルパス
        メモをタグから(タグ読込(ファイルフルパス), プロパティタイトルID, プロパティコメントID, プロパティ作成者ID, プロパティ件名ID)
    End Sub

    Public Sub 読込_EXIF指定(ByVal 引ファイルフルパス As String)
        If 引ファイルフルパス <> "" Then ファイルフルパス = 引ファイルフルパス
        With 設定.Default
            メモをタグから(タグ読込(ファイルフルパス), CInt(.EXIFタイトルID), CInt(.EXIFコメントID), CInt(.EXIF作成者ID), CInt(.EXIF表題ID))
        End With
    End Sub

    Public Sub メモ保存_EXIF指定(ByVal 引ファイルフルパス As String)
        If 引ファイルフルパス <> "" Then ファイルフルパス = 引ファイルフルパス
        With 設定.Default
            タグ書込(ファイルフルパス, メモのタグ(CInt(.EXIFタイトルID), CInt(.EXIFコメントID), CInt(.EXIF作成者ID), CInt(.EXIF表題ID)))
        End With
    End Sub

    Public Sub 読込_テキスト指定(ByVal 引ファイルフルパス As String)
        If 引ファイルフルパス <> "" Then ファイルフルパス = 引ファイルフルパス
        ' Fields are cleared first, so a missing memo file leaves an empty memo rather than the
        ' previous file's values.
        ttl = "" : cmt = "" : nmb = "" : yohi = 0
        Dim テキスト As String = テキストファイルパス()
        If Not File.Exists(テキスト) Then Exit Sub
        Dim メモ As XElement = XElement.Load(テキスト)
        ttl = CStr(メモ.Element("ttl"))
        cmt = CStr(メモ.Element("cmt"))
        nmb = CStr(メモ.Element("nmb"))
        ' A missing or non-numeric yohi becomes 0 through 目印の値.
        yohi = 目印の値(CStr(メモ.Element("yohi")))
    End Sub

    ''' <summary>
    ''' 写真と同じフォルダのテキストファイルに保存する。改行はそのまま残す
    ''' </summary>
    Public Sub メモ保存_テキスト指定(ByVal 引ファイルフルパス As String)
        If 引ファイルフルパス <> "" Then ファイルフルパス = 引ファイルフルパス
        Dim テキスト As String = テキストファイルパス()
        Dim メモ As New XElement("写真メモ",
                                New XElement("ttl", ttl),
                                New XElement("cmt", cmt),
                                New XElement("nmb", nmb),
                                New XElement("yohi", yohi))
        ' The existing memo file may be read-only; it is cleared here so the writer can overwrite
        ' it.
        FSOクラス.読み取り専用あったので解除しました(テキスト)
        ' Entitize writes line breaks as character references, so CR LF in a comment comes back
        ' unchanged from XElement.Load.
        Dim 書式 As New XmlWriterSettings With {.NewLineHandling = NewLineHandling.Entitize, .Indent = True}
        Using 書く As XmlWriter = XmlWriter.Create(テキスト, 書式)
            メモ.Save(書く)
        End Using
        FSOクラス.設定確認後_隠し属性をセット(テキスト)
    End Sub

    Private Function テキストファイルパス() As String
        ' The memo name is the resource prefix, then the photo's full file name, then ".txt". For
        ' example "IMG_1.jpg" gives prefix & "IMG_1.jpg.txt", in the photo's own folder.
        Dim ファイル名 As String = My.Resources.コメントファイルの頭文字 & Path.GetFileName(ファイルフルパス) & ".txt"
        Return Path.Combine(Path.GetDirectoryName(ファイルフルパス), ファイル名)
    End Function

    ''' <summary>
    ''' タイトル、コメント、目印（作成者の欄）、番号（表題・件名の欄）を各番号に入れる
    ''' </summary>
    Private Function メモのタグ(ByVal タイトルID As Integer, ByVal コメントID As Integer, ByVal 目印ID As Integer, ByVal 番号ID As Integer) As Dictionary(Of Integer, String)
        ' Keys are tag numbers. If two IDs are equal, the later assignment wins: 番号 over 目印 over
        ' コメント over タイトル.
        Dim タグ As New Dictionary(Of Integer, String)
        タグ(タイトルID) = ttl
        タグ(コメントID) = cmt
        タグ(目印ID) = CStr(yohi)
        タグ(番号ID) = nmb
        Return タグ
    End Function

    Private Sub メモをタグから(ByVal タグ As Dictionary(Of Integer, Object), ByVal タイトルID As Integer, ByVal コメントID As Integer, ByVal 目印ID As Integer, ByVal 番号ID As Integer)
        ttl = タグの文字列(タグ, タイトルID)
        cmt = タグの文字列(タグ, コメントID)
        yohi = 目印の値(タグの文字列(タグ, 目印ID))
        nmb = タグの文字列(タグ, 番号ID)
    End Sub

    Private Shared Function タグの文字列(ByVal タグ As Dictionary(Of Integer, Object), ByVal ID As Integer) As String
        ' A missing tag reads as "". A SHORT value stored by タグ読込 becomes its decimal text here.
        If タグ.ContainsKey(ID) Then Return CStr(タグ(ID))
        Return ""
    End Function

    Private Shared Function 目印の値(ByVal 文字 As String) As Integer
        Dim 値 As Integer
        ' Anything that does not parse as an integer, including "" or Nothing, gives 0, meaning no
        ' mark.
        If Integer.TryParse(文字, 値) Then Return 値
        Return 0
    End Function

#Region "JPEGのEXIF（APP1）を直接読み書きする。画素データは触らない"

    ''' <summary>
    ''' JPEGのExifセグメント（FFE1）の位置。無ければ -1。
    ''' 挿入位置は新しく作るときの場所（SOIの後、JFIFがあればその後）。JPEGでなければ -1
    ''' </summary>
    Private Shared Function Exif位置(ByVal ストリーム As Stream, ByRef 挿入位置 As Long) As Long
        挿入位置 = -1
        ' A single 6-byte buffer serves both the 4-byte marker+length header and the 6-byte Exif
        ' identifier.
        Dim 頭(5) As Byte
        ストリーム.Position = 0
        ' A JPEG must start with the SOI marker FF D8; otherwise both results are -1.
        If ストリーム.Read(頭, 0, 2) < 2 OrElse 頭(0) <> &HFF OrElse 頭(1) <> &HD8 Then Return -1
        挿入位置 = 2
        Do
            Dim 位置 As Long = ストリーム.Position
            ' Each segment begins with FF, a marker byte, then a big-endian length that counts its
            ' own 2 bytes but not the marker.
            If ストリーム.Read(頭, 0, 4) < 4 OrElse 頭(0) <> &HFF Then Return -1
            Dim マーカー As Integer = 頭(1)
            ' The search stops at SOS or EOI, since metadata segments come before the image data.
            If マーカー = &HDA OrElse マーカー = &HD9 Then Return -1
            Dim 長さ As Integer = (CInt(頭(2)) << 8) Or 頭(3)
            ' Only an APP1 whose payload starts with "Exif" and two nulls counts; other APP1
            ' segments are skipped.
            If マーカー = &HE1 AndAlso ストリーム.Read(頭, 0, 6) = 6 AndAlso Encoding.ASCII.GetString(頭, 0, 6) = "Exif" & ChrW(0) & ChrW(0) Then
                Return 位置
            End If
            ' JFIF APP0 moves the insertion point only when it sits directly after SOI. Example:
            ' APP0 length 16 at 2 gives insertion at 20.
            If マーカー = &HE0 AndAlso 位置 = 2 Then 挿入位置 = 位置 + 2 + 長さ
            ストリーム.Position = 位置 + 2 + 長さ
        Loop
    End Function

    ''' <summary>
    ''' Exifセグメントの中身（TIFF部分）。無ければ Nothing
    ''' </summary>
    Private Shared Function TIFF部分(ByVal JPEG As Byte(), ByVal 位置 As Long) As Byte()
        ' The length includes its 2 bytes and the 6-byte identifier, and the TIFF data starts 10
        ' bytes past the marker. Length 256 gives 248 TIFF bytes.
        Dim 長さ As Integer = (CInt(JPEG(位置 + 2)) << 8) Or JPEG(位置 + 3)
        Dim TIFF(長さ - 8 - 1) As Byte
        Array.Copy(JPEG, 位置 + 10, TIFF, 0, TIFF.Length)
        Return TIFF
    End Function

    ''' <summary>
    ''' IFD0の各項目（12バイトずつ）
    ''' </summary>
    Private Shared Function IFD0項目(ByVal TIFF As Byte(), ByRef リトル As Boolean, ByRef IFD0位置 As Integer, ByRef 次IFD As Long) As List(Of Byte())
        リトル = (TIFF(0) = &H49)
        ' Byte 0 "I" (0x49) means little-endian "II"; anything else is read as big-endian. Bytes
        ' 4–7 hold IFD0's offset from the TIFF start.
        IFD0位置 = CInt(読4(TIFF, 4, リトル))
        ' IFD0 is a 2-byte entry count, 12-byte entries (tag, type, count, value or offset), then
        ' a 4-byte next-IFD offset.
        Dim 件数 As Integer = 読2(TIFF, IFD0位置, リトル)
        Dim 項目リスト As New List(Of Byte())
        For i = 0 To 件数 - 1
            Dim 項目(11) As Byte
            Array.Copy(TIFF, IFD0位置 + 2 + i * 12, 項目, 0, 12)
            項目リスト.Add(項目)
        Next
        次IFD = 読4(TIFF, IFD0位置 + 2 + 件数 * 12, リトル)
        Return 項目リスト
    End Function

    Private Shared Function 型の大きさ(ByVal 型 As Integer) As Integer
        ' Byte sizes of the TIFF field types: SHORT 2, LONG/FLOAT 4, RATIONAL/DOUBLE 8, and BYTE,
        ' ASCII, UNDEFINED and unknown types 1.
        Select Case 型
            Case 3, 8 : Return 2
            Case 4, 9, 11 : Return 4
            Case 5, 10, 12 : Return 8
            Case Else : Return 1
        End Select
    End Function

    ''' <summary>
    ''' IFD0の文字列（BYTE・UNDEFINEDはUTF-16、ASCII）とSHORTの値
    ''' </summary>
    Private Shared Function タグ読込(ByVal ファイル As String) As Dictionary(Of Integer, Object)
        Dim 結果 As New Dictionary(Of Integer, Object)
        ' A missing file, a non-JPEG or a JPEG without Exif all give an empty dictionary.
        If Not File.Exists(ファイル) Then Return 結果
        Dim TIFF As Byte()
        ' FileShare.ReadWrite lets the read succeed while another handle has the file open for
        ' writing.
        Using 読む As New FileStream(ファイル, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            Dim 挿入位置 As Long
            Dim 位置 As Long = Exif位置(読む, 挿入位置)
            If 位置 < 0 Then Return 結果
            Dim 頭(9) As Byte
            読む.Position = 位置
            読む.Read(頭, 0, 10)
            ' Only the Exif segment is read into memory, not the whole file.
            Dim 長さ As Integer = (CInt(頭(2)) << 8) Or 頭(3)
            ReDim TIFF(長さ - 8 - 1)
            読む.Read(TIFF, 0, TIFF.Length)
        End Using

        Dim リトル As Boolean, IFD0位置 As Integer, 次IFD As Long
        For Each 項目 As Byte() In IFD0項目(TIFF, リトル, IFD0位置, 次IFD)
            Dim 型 As Integer = 読2(項目, 2, リトル)
            ' Values of at most 4 bytes sit inside the entry itself; larger ones are at an offset
            ' counted from the TIFF start.
            Dim 大きさ As Integer = CInt(読4(項目, 4, リトル)) * 型の大きさ(型)
            Dim 値(大きさ - 1) As Byte
            If 大きさ <= 4 Then
                Array.Copy(項目, 8, 値, 0, 大きさ)
            Else
                Array.Copy(TIFF, CInt(読4(項目, 8, リトル)), 値, 0, 大きさ)
            End If
            Select Case 型
                ' Tags of type BYTE or UNDEFINED are decoded as UTF-16LE, and type 2 as UTF-8,
                ' with trailing nulls removed. SHORT keeps only its first value; other types are
                ' ignored.
                Case 1, 7 : 結果(読2(項目, 0, リトル)) = Encoding.Unicode.GetString(値).TrimEnd(ChrW(0))
                Case 2 : 結果(読2(項目, 0, リトル)) = Encoding.UTF8.GetString(値).TrimEnd(ChrW(0))
                Case 3 : If 大きさ >= 2 Then 結果(読2(項目, 0, リトル)) = 読2(値, 0, リトル)
            End Select
        Next
        Return 結果
    End Function

    ''' <summary>
    ''' IFD0に文字列（UTF-16のBYTE）を書いてJPEGを保存し直す。他のEXIFと画素データはそのまま。
    ''' 新しいIFD0はTIFF部分の後ろに足す。前回足したIFD0が後ろにあればそれは捨てる
    ''' </summary>
    Private Shared Sub タグ書込(ByVal ファイル As String, ByVal 文字列 As Dictionary(Of Integer, String))
        ' The whole file is kept in memory and written back in one call at the end.
        Dim JPEG As Byte() = File.ReadAllBytes(ファイル)
        Dim 挿入位置 As Long
        Dim 位置 As Long
        Using ストリーム As New MemoryStream(JPEG)
            位置 = Exif位置(ストリーム, 挿入位置)
        End Using
        ' For a non-JPEG the insertion point is -1, and the file is left untouched.
        If 挿入位置 < 0 Then Exit Sub

        Dim TIFF As Byte()
        Dim 残す項目 As New List(Of Byte())
        Dim リトル As Boolean = True
        Dim 次IFD As Long = 0
        Dim 切る位置 As Integer
        Dim 元の長さ As Integer = 0
        ' With an existing Exif segment, entries whose tag is being written are dropped, and the
        ' new segment replaces the old one in place.
        If 位置 >= 0 Then
            TIFF = TIFF部分(JPEG, 位置)
            元の長さ = TIFF.Length + 10
            挿入位置 = 位置
            Dim IFD0位置 As Integer
            For Each 項目 As Byte() In IFD0項目(TIFF, リトル, IFD0位置, 次IFD)
                If Not 文字列.ContainsKey(読2(項目, 0, リトル)) Then 残す項目.Add(項目)
            Next
            切る位置 = TIFF.Length
            ' If everything kept lies before IFD0, the old IFD0 and whatever follows it are cut
            ' off, so repeated saves do not keep growing the file.
            If 後ろは前回のIFD0だけ(残す項目, IFD0位置, 次IFD, リトル) Then 切る位置 = IFD0位置
        Else
            ' New segment: a little-endian TIFF header whose IFD0 offset is 8. Cutting at 8 keeps
            ' just the header, and 元の長さ stays 0 so nothing is removed from the JPEG.
            TIFF = New Byte() {&H49, &H49, &H2A, 0, 8, 0, 0, 0}
            切る位置 = 8
        End If

        Dim 値リスト As New Dictionary(Of Integer, Byte())
        Dim 全項目 As New List(Of Byte())(残す項目)
        For Each 組 As KeyValuePair(Of Integer, String) In 文字列
            ' Strings are stored as UTF-16LE with a terminating null, type BYTE, with the count
            ' equal to the byte length. Even "" makes 2 bytes and fits inline.
            Dim 値 As Byte() = Encoding.Unicode.GetBytes(組.Value & ChrW(0))
            Dim 項目(11) As Byte
            書2(項目, 0, 組.Key, リトル)
            書2(項目, 2, 1, リトル)
            書4(項目, 4, 値.Length, リトル)
            If 値.Length <= 4 Then
                Array.Copy(値, 0, 項目, 8, 値.Length)
            Else
                値リスト(組.Key) = 値
            End If
            全項目.Add(項目)
        Next
        全項目.Sort(Function(A, B) 読2(A, 0, リトル).CompareTo(読2(B, 0, リトル)))

        ' The new TIFF is the kept prefix, one pad byte if needed, the new IFD0 with entries
        ' sorted by tag number, then its out-of-line values.
        Dim 新TIFF As New MemoryStream
        新TIFF.Write(TIFF, 0, 切る位置)
        ' TIFF offsets must be even, so the IFD starts on a word boundary.
        If 新TIFF.Length Mod 2 = 1 Then 新TIFF.WriteByte(0)
        Dim 新IFD0位置 As Long = 新TIFF.Length
        ' Values start right after the count, the entries and the next pointer. For example, IFD0
        ' at 100 with 5 entries puts the first value at 100+2+60+4=166.
        Dim 値の位置 As Long = 新IFD0位置 + 2 + 全項目.Count * 12 + 4
        Dim 件数(1) As Byte
        書2(件数, 0, 全項目.Count, リトル)
        新TIFF.Write(件数, 0, 2)
        For Each 項目 As Byte() In 全項目
            Dim タグ番号 As Integer = 読2(項目, 0, リトル)
            ' Each value's offset moves on by its length rounded up to even, matching the padding
            ' written below.
            If 値リスト.ContainsKey(タグ番号) Then
                書4(項目, 8, 値の位置, リトル)
                値の位置 += 値リスト(タグ番号).Length + 値リスト(タグ番号).Length Mod 2
            End If
            新TIFF.Write(項目, 0, 12)
        Next
        ' The next-IFD pointer from the old IFD0 is kept (0 for a new segment), so IFD1 and
        ' thumbnails stay linked.
        Dim 次(3) As Byte
        書4(次, 0, 次IFD, リトル)
        新TIFF.Write(次, 0, 4)
        ' Values are written in the same entry order that assigned their offsets, so each offset
        ' points at its own bytes.
        For Each 項目 As Byte() In 全項目
            Dim タグ番号 As Integer = 読2(項目, 0, リトル)
            If Not 値リスト.ContainsKey(タグ番号) Then Continue For
            新TIFF.Write(値リスト(タグ番号), 0, 値リスト(タグ番号).Length)
            If 値リスト(タグ番号).Length Mod 2 = 1 Then 新TIFF.WriteByte(0)
        Next
        ' The header's IFD0 offset is pointed at the new IFD. Bytes from an old IFD0 that were not
        ' cut stay in the segment but are no longer referenced.
        Dim 新TIFF部分 As Byte() = 新TIFF.ToArray
        書4(新TIFF部分, 4, 新IFD0位置, リトル)

        ' The segment length field counts itself (2), the identifier (6) and the TIFF data, and
        ' must fit in 2 bytes, so the largest TIFF part is 65527 bytes.
        Dim セグメント長さ As Integer = 2 + 6 + 新TIFF部分.Length
        If セグメント長さ > &HFFFF Then Throw New IOException("EXIFに入りきりません：" & ファイル)
        Using 書く As New MemoryStream
            書く.Write(JPEG, 0, CInt(挿入位置))
            書く.Write(New Byte() {&HFF, &HE1, CByte(セグメント長さ >> 8), CByte(セグメント長さ And &HFF)}, 0, 4)
            書く.Write(Encoding.ASCII.GetBytes("Exif" & ChrW(0) & ChrW(0)), 0, 6)
            書く.Write(新TIFF部分, 0, 新TIFF部分.Length)
            ' The old segment is skipped by its full size (marker through TIFF). For a new segment
            ' this is the insertion point, so all remaining bytes follow.
            Dim 後ろ As Integer = CInt(挿入位置) + 元の長さ
            書く.Write(JPEG, 後ろ, JPEG.Length - 後ろ)
            File.WriteAllBytes(ファイル, 書く.ToArray)
        End Using
    End Sub

    ''' <summary>
    ''' 残す項目の値、EXIF・GPSのIFD、次のIFDがすべてIFD0より前にあれば、IFD0から後ろは前回ここで足したもの
    ''' </summary>
    Private Shared Function 後ろは前回のIFD0だけ(ByVal 残す項目 As List(Of Byte()), ByVal IFD0位置 As Integer, ByVal 次IFD As Long, ByVal リトル As Boolean) As Boolean
        ' A next IFD located after IFD0 would be lost by cutting there.
        If 次IFD >= IFD0位置 Then Return False
        For Each 項目 As Byte() In 残す項目
            Dim タグ番号 As Integer = 読2(項目, 0, リトル)
            Dim 大きさ As Long = 読4(項目, 4, リトル) * 型の大きさ(読2(項目, 2, リトル))
            ' Exif and GPS IFD pointers give only a start offset, so the sub-IFD itself must begin
            ' before IFD0.
            If タグ番号 = &H8769 OrElse タグ番号 = &H8825 Then
                If 読4(項目, 8, リトル) >= IFD0位置 Then Return False
            ElseIf 大きさ > 4 Then
                ' Out-of-line values of kept entries must end at or before IFD0. Inline values (4
                ' bytes or fewer) need no check.
                If 読4(項目, 8, リトル) + 大きさ > IFD0位置 Then Return False
            End If
        Next
        Return True
    End Function

    Private Shared Function 読2(ByVal 配列 As Byte(), ByVal 位置 As Long, ByVal リトル As Boolean) As Integer
        ' Little-endian puts the low byte first; big-endian puts the high byte first.
        If リトル Then Return 配列(位置) Or (CInt(配列(位置 + 1)) << 8)
        Return (CInt(配列(位置)) << 8) Or 配列(位置 + 1)
    End Function

    Private Shared Function 読4(ByVal 配列 As Byte(), ByVal 位置 As Long, ByVal リトル As Boolean) As Long
        If リトル Then Return CLng(読2(配列, 位置, True)) Or (CLng(読2(配列, 位置 + 2, True)) << 16)
        Return (CLng(読2(配列, 位置, False)) << 16) Or 読2(配列, 位置 + 2, False)
    End Function

    Private Shared Sub 書2(ByVal 配列 As Byte(), ByVal 位置 As Integer, ByVal 値 As Integer, ByVal リトル As Boolean)
        ' Only the low 16 bits of 値 are written.
        Dim 上 As Byte = CByte((値 >> 8) And &HFF)
        Dim 下 As Byte = CByte(値 And &HFF)
        If リトル Then
            配列(位置) = 下 : 配列(位置 + 1) = 上
        Else
            配列(位置) = 上 : 配列(位置 + 1) = 下
        End If
    End Sub

    Private Shared Sub 書4(ByVal 配列 As Byte(), ByVal 位置 As Integer, ByVal 値 As Long, ByVal リトル As Boolean)
        If リトル Then
            書2(配列, 位置, CInt(値 And &HFFFF), True)
            書2(配列, 位置 + 2, CInt((値 >> 16) And &HFFFF), True)
        Else
            書2(配列, 位置, CInt((値 >> 16) And &HFFFF), False)
            書2(配列, 位置 + 2, CInt(値 And &HFFFF), False)
        End If
    End Sub
#End Region
End Class
