'クイックフォルダフォーム
Friend Class クイックフォルダ

End Class
