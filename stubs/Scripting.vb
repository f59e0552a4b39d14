' Scripting（Microsoft Scripting Runtime, scrrun.dll の COM）の代わり。
' ここでは COM が使えないので、プログラムが呼ぶメンバーだけを System.IO で書いたもの。
Imports System.IO

Namespace Scripting

    Public Class FileSystemObject

        ''' <summary>
        ''' ファイルを消す　Force なら読み取り専用でも消す
        ''' </summary>
        Public Sub DeleteFile(ByVal FileSpec As String, Optional ByVal Force As Boolean = False)
            If Force Then
                File.SetAttributes(FileSpec, File.GetAttributes(FileSpec) And Not FileAttributes.ReadOnly)
            End If
            ' Wildcards in FileSpec are not expanded, and a missing file raises no error here,
            ' unlike Scripting's DeleteFile, which accepts wildcards and errors when nothing
            ' matches.
            File.Delete(FileSpec)
        End Sub

        Public ReadOnly Property Drives As List(Of Drive)
            Get
                Dim 一覧 As New List(Of Drive)
                For Each ドライブ情報 As DriveInfo In DriveInfo.GetDrives()
                    一覧.Add(New Drive(ドライブ情報))
                Next
                Return 一覧
            End Get
        End Property

    End Class

    Public Class Drive
        Private ReadOnly ドライブ情報 As DriveInfo

        Friend Sub New(ByVal 引ドライブ情報 As DriveInfo)
            ドライブ情報 = 引ドライブ情報
        End Sub

        ''' <summary>
        ''' "C:" の形（末尾の \ なし）。Mono の Linux ではマウント先 "/" など
        ''' </summary>
        Public ReadOnly Property Path As String
            Get
                Return ドライブ情報.Name.TrimEnd("\"c)
            End Get
        End Property

        ''' <summary>
        ''' ボリュームの番号　ここで読めるのはファイルシステム ID（statvfs の f_fsid）なので、その下位 32 ビット
        ''' </summary>
        Public ReadOnly Property SerialNumber As Integer
            Get
                Dim 情報 As Mono.Unix.Native.Statvfs
                Mono.Unix.UnixMarshal.ThrowExceptionForLastErrorIf(Mono.Unix.Native.Syscall.statvfs(ドライブ情報.RootDirectory.FullName, 情報))
                Return BitConverter.ToInt32(BitConverter.GetBytes(情報.f_fsid), 0)
            End Get
        End Property
    End Class

End Namespace
