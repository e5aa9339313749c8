Imports System.IO
Public Class ComboBoxselect
    '選択された顧客名（Form1で選び、検索で読む）
    Public Shared com As String

    '顧客名の一覧（格納元のフォルダー名）
    Public ReadOnly Property comdata As String()
        Get
            ' Each get reads the subfolder names of Form1.SER_FLDR again and returns them sorted
            ' by name.
            Return (From d In New DirectoryInfo(Form1.SER_FLDR).GetDirectories() Order By d.Name Select d.Name).ToArray()
        End Get
    End Property
End Class
