Option Strict Off
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO
Imports System.Security.Cryptography


''' <summary>
''' Cover files go through a fixed sequence: a dialog picks a path, then the binary load or save
''' runs on that path.
''' </summary>
Module FSOクラス

    ''' <summary>
    ''' Returns True only when the file exists and carried the Hidden attribute, which is then
    ''' removed. A missing file or one that is not hidden returns False with nothing changed.
    ''' </summary>
    Friend Function 読み取り専用あったので解除しました(ByVal ファイルパス As String) As Boolean

        If System.IO.File.Exists(ファイルパス) = False Then
            Return False
        End If
        Dim p1File1 As New System.IO.FileInfo(ファイルパス)

        With p1File1
            If (.Attributes And System.IO.FileAttributes.Hidden) = System.IO.FileAttributes.Hidden Then
                '隠し属性なら属性を解除
                .Attributes = .Attributes _
                                    And Not System.IO.FileAttributes.Hidden
                Return True
            End If
        End With
        Return False


    End Function

    Friend Sub 設定確認後_隠し属性をセット(ByVal ファイルパス As String)

        'フラグが立ってたら
        If 設定.Default.設定ファイルを隠す Then

            Dim p1File1 As New System.IO.FileInfo(ファイルパス)

            With p1File1
                If (.Attributes And System.IO.FileAttributes.Hidden) = System.IO.FileAttributes.Hidden Then
                    Console.WriteLine("隠し属性があります。")

                Else
                    ' Or adds the Hidden bit to the existing flags. If the file was already
                    ' hidden, the branch above only writes a console message instead.
                    .Attributes = .Attributes Or System.IO.FileAttributes.Hidden
                End If
            End With
        End If

    End Sub
    Public Function LoadFromBinaryFile(ByVal path As String) As Object

        Dim obj As Object
        Using fs As New FileStream(path, FileMode.Open, FileAccess.Read)
            Dim bf As New BinaryFormatter()
            ' The binder vets each type named in the stream before any object is built. A type
            ' that cannot be resolved or is not allowed raises an exception from Deserialize.
            bf.Binder = New 保存する型だけ読むバインダー()
            obj = bf.Deserialize(fs)
        End Using

        Return obj
    End Function

    ''' <summary>
    ''' このプログラムが保存する型（自分の型と、その中の文字列・数値・列挙体・リスト・座標・色・フォント）だけを読み込み、ほかの型なら読まずに例外にする
    ''' </summary>
    Private Class 保存する型だけ読むバインダー
        Inherits System.Runtime.Serialization.SerializationBinder

        Public Overrides Function BindToType(assemblyName As String, typeName As String) As Type
            ' Passing True makes GetType throw when the type cannot be found, rather than return
            ' Nothing.
            Dim 型 As Type = Type.GetType(typeName & ", " & assemblyName, True)
            If Not 読んでよい型(型) Then Throw New System.Runtime.Serialization.SerializationException("読み込めない型です：" & typeName)
            Return 型
        End Function

        Private Shared Function 読んでよい型(型 As Type) As Boolean
            ' An array is accepted exactly when its element type is accepted, and nested arrays
            ' recurse the same way.
            If 型.IsArray Then Return 読んでよい型(型.GetElementType())
            ' List(Of T) is the only generic type allowed, and only when T passes this same check.
            ' For example, List(Of String) passes, but a Dictionary of any kind fails.
            If 型.IsGenericType Then Return 型.GetGenericTypeDefinition() Is GetType(List(Of )) AndAlso 読んでよい型(型.GetGenericArguments()(0))
            If 型.Assembly Is GetType(保存する型だけ読むバインダー).Assembly OrElse 型.IsPrimitive OrElse 型.IsEnum Then Return True
            Return {GetType(String), GetType(Decimal), GetType(Drawing.Point), GetType(Drawing.PointF), GetType(Drawing.RectangleF), GetType(Drawing.Color), GetType(Drawing.Font)}.Contains(型)
        End Function
    End Class

    ''' <summary>
    ''' Any exception, whether from creating the folder or from serializing, turns into a False
    ''' result instead of propagating.
    ''' </summary>
    Public Function SaveToBinaryFile(ByVal obj As Object, ByVal path As String) As Boolean

        Try
            Dim ファイルのフォルダ取得 As String = 文字列フォルダパス取得_ファイルパスから_円有り(path)
            ' The folder derived from the path is created first when it is absent, because
            ' FileStream cannot create a missing directory.
            If 判定_フォルダは存在します(ファイルのフォルダ取得) Then
            Else
                FSOフォルダ作成_例外処理後(ファイルのフォルダ取得)
            End If


            'Binaryファイルにオブジェクトを保存する
            Using fs As New FileStream(path, FileMode.Create, FileAccess.Write)
                Dim bf As New BinaryFormatter()
                bf.Serialize(fs, obj)
            End Using
        Catch ex As Exception
            Return False
        End Try

        Return True

    End Function

    Public Function 現在ファイル保存_表紙設定(ByRef 引親父 As アルバム型, 仮ファイルフルパス As String) As Boolean

        Return SaveToBinaryFile(引親父, 仮ファイルフルパス)

    End Function

    Public Function 取得ファイルパス_表紙ファイル開くダイアログから() As String

        Dim 拡張子 As String = My.Resources.表紙の拡張子
        Dim ダイアログ As New System.Windows.Forms.OpenFileDialog
        ダイアログ.InitialDirectory = パス取得マイドキュ内表紙データ保存先フォルダ()
        ダイアログ.Filter = "表紙ファイル(*" + 拡張子 + ")|*" + 拡張子 + "|すべてのファイル(*.*)|*.*"
        ダイアログ.FilterIndex = 1
        ダイアログ.Title = "開く"
        ダイアログ.RestoreDirectory = True

        ' A cancelled dialog yields an empty string, so callers must check for it before opening a
        ' file.
        If ダイアログ.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Return ダイアログ.FileName
        Else
            Return ""
        End If

    End Function

    Public Function 既存ファイル開く_表紙設定ファイル(仮ファイルフルパス As String, ByRef 引データ As アルバム型) As Boolean
        Try

            If Not System.IO.File.Exists(仮ファイルフルパス) Then
                Return False
            End If

            Dim 開く As String = 仮ファイルフルパス
            引データ = LoadFromBinaryFile(開く)

            If IsNothing(引データ) Then
                Return False
            End If

        Catch ex As Exception
            Return False
        End Try

        Return True

    End Function

    Public Function ファイル保存ダイアログからファイル名取得_表紙設定() As String

        Dim 拡張子 As String = My.Resources.表紙の拡張子
        Dim ダイアログ As New System.Windows.Forms.SaveFileDialog

        ' The suggested name is the timestamp text, then a fixed label, then the cover extension
        ' from resources.
        Dim 仮ファイル名 As String = 今の日時_数字() + "表紙のデータ" + 拡張子

        ダイアログ.FileName = 仮ファイル名
        ダイアログ.InitialDirectory = パス取得マイドキュ内表紙データ保存先フォルダ()
        ダイアログ.Filter = "表紙ファイル(*" + 拡張子 + ")|*" + 拡張子 + "|すべてのファイル(*.*)|*.*"
        ダイアログ.FilterIndex = 1
        ダイアログ.Title = "名前をつけて保存"
        ダイアログ.RestoreDirectory = True

        ' As with the open dialog, an empty string means the user cancelled.
        If ダイアログ.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Return ダイアログ.FileName
        Else
            Return ""
        End If

    End Function


End Module
