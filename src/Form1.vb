' Lets the user pick a subfolder under the fixed root in the combo box and type a name prefix,
' then lists every .jpg under that subfolder, at any depth, whose name starts with the prefix; a
' double-click opens one. The selection handler stores the chosen subfolder in the shared
' ComboBoxselect.com, and the text handler reads it to build the search folder.
Imports System.IO
Public Class Form1
    'フォルダーの格納元のパスを定数フィールドで定義
    Friend Const SER_FLDR As String = "C:\QUASAVIA-Parts\SOLLEVIK\AppendingFile"


    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim a As New ComboBoxselect
        ComboBox1.DataSource = a.comdata

        Label3.Visible = False
    End Sub
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged

        Dim j As Integer 'バイト数
        Dim h As Integer   '文字数

        ' The label is hidden on every edit and shown again only after a search that found
        ' nothing.
        Label3.Visible = False

        ListView1.Items.Clear()

        '半角を1文字とした文字のカウント
        h = TextBox1.Text.Length '文字数を得る
        j = System.Text.Encoding.GetEncoding("shift-jis").GetByteCount(TextBox1.Text)

        ' Shift-JIS counts half-width characters as one byte and full-width as two, so "ab" gives
        ' 2 bytes for 2 characters while "aあ" gives 3 for 2 and is rejected. Clearing the text
        ' raises this handler again, and that call stops at the empty check.
        If j > h Then
            MsgBox("全角文字は入力できません。")
            TextBox1.Text = ""
            ListView1.Items.Clear()
        End If


        If TextBox1.Text = "" Then
            Exit Sub
        Else

            Dim dir As New DirectoryInfo(SER_FLDR + "\" & ComboBoxselect.com)


            '検索する文字列をテキストボックスから取得する
            Dim str As String = TextBox1.Text


            Dim item As ListViewItem
            '操作による視覚的な効果維持を保留する
            ListView1.BeginUpdate()

            '指定フォルダーから下も指定されたファイルを検索する
            Dim fls As FileInfo() = dir.GetFiles(str & "*.jpg", SearchOption.AllDirectories)

            'ListView1にアイテムの追加
            For Each fi As FileInfo In fls


                Dim Filename1 As String = fi.ToString()
                Filename1 = System.IO.Path.GetFileNameWithoutExtension(Filename1)
                Dim strFilepass As String = fi.FullName  '完全パスの取得
                Dim dt As DateTime = System.IO.File.GetLastWriteTime(strFilepass) '更新日の取得
                ' Removing the file name leaves the folder path with its trailing backslash, so
                ' "…\A\x.jpg" gives "…\A\" and then "…\A\00000001".
                Dim strFileAdd = strFilepass.Replace(fi.Name, "")
                Dim streditor As String = strFileAdd & "00000001"  'Macinの最後に00000001を追加


                item = New ListViewItem(Filename1, 0)
                item.Tag = strFilepass  'ダブルクリックで開く完全パス
                item.SubItems.Add(dt.ToString("yyyy\/MM\/dd"))
                item.SubItems.Add(streditor)

                'ListViewにアイテムの追加
                ListView1.Items.Add(item)
            Next

            'アイテムの更新を有効にする
            ListView1.EndUpdate()

            If ListView1.Items.Count = 0 Then
                Label3.Visible = True
            End If

        End If

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged

        ' Old results are cleared at once, but the new folder is searched only on the next text
        ' change.
        ListView1.Items.Clear()

        ComboBoxselect.com = ComboBox1.SelectedItem
        TextBox1.Focus()

    End Sub

    Private Sub ListView1_DoubleClick(sender As Object, e As EventArgs) Handles ListView1.DoubleClick
        ' Opens the file that the search found, in whichever subfolder it lies.
        System.Diagnostics.Process.Start(CStr(ListView1.SelectedItems(0).Tag))



    End Sub

    Private Sub 制作ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 制作ToolStripMenuItem.Click
        MsgBox("制作" & vbCrLf & "renlefen　quareza")
    End Sub

    Private Sub バージョンToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles バージョンToolStripMenuItem.Click
        MsgBox(Me.ProductName & vbCrLf & Me.ProductVersion)
    End Sub

End Class
