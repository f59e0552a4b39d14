Namespace My

    ''' <summary>
    ''' My.Computer.FileSystem の代わり。Mono の VB ランタイムでは FileSystemProxy.CopyFile（UIOption 付き）が
    ''' フォルダのコピーを呼んで失敗するので、FileIO.FileSystem.CopyFile（こちらは動く）に渡す。使っているのは CopyFile だけ
    ''' </summary>
    Partial Friend Class MyComputer

        ''' <summary>
        ''' Shadows hides the inherited FileSystem property, so code calling My.Computer.FileSystem
        ''' gets this class, which offers only CopyFile.
        ''' </summary>
        Public Shadows ReadOnly Property FileSystem As ファイルシステム
            Get
                ' Each read returns a new instance, which holds no state.
                Return New ファイルシステム
            End Get
        End Property

        Friend NotInheritable Class ファイルシステム
            Public Sub CopyFile(sourceFileName As String, destinationFileName As String, showUI As FileIO.UIOption, onUserCancel As FileIO.UICancelOption)
                ' All four arguments pass through unchanged, so errors and cancel handling come
                ' from FileIO.FileSystem.CopyFile.
                FileIO.FileSystem.CopyFile(sourceFileName, destinationFileName, showUI, onUserCancel)
            End Sub
        End Class

    End Class

End Namespace
