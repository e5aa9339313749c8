' Drives Form1 as the program shows it, on the drawings-folder stand-in under stubs/ (run with MONO_IOMAP=all).
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' This path is relative, so it resolves under the directory that the constructor makes
    ''' current. The expected paths in the listing test are built by joining it to that directory.
    ''' </summary>
    Const Drawings As String = "C:/QUASAVIA-Parts/SOLLEVIK/AppendingFile/"
    Private ReadOnly form As Form

    Public Sub New()
        ' This must run before the form is built, because the customer box is already filled when
        ' construction ends. The four ".." steps go from the test binaries up to stubs.
        Environment.CurrentDirectory = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs")
        ' The start: My.MyApplication creates the main form, as it does when the program runs.
        Dim app = Activator.CreateInstance(GetType(WindowsApplication1.Form1).Assembly.GetType("WindowsApplication1.My.MyApplication"), True)
        ' Invoking this non-public method makes the application object build its main form the
        ' same way it does at run time.
        app.GetType().GetMethod("OnCreateMainForm", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(app, Nothing)
        form = CType(app.GetType().GetProperty("MainForm", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(app), Form)
        form.Show()
        ' DoEvents lets the load and shown handlers run before any test reads a control.
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    Private Function Find(Of T As Control)(name As String) As T
        ' The search covers all nested controls. Single throws when a name matches no control or
        ' more than one, so a renamed control fails the test.
        Return CType(form.Controls.Find(name, True).Single(), T)
    End Function

    Private Function Rows() As String()
        ' Each row joins its subitem texts with " | ", which gives the strings the assertions
        ' compare, such as "A100-01 | 2021/03/04 | …/00000001".
        Return (From item As ListViewItem In Find(Of ListView)("ListView1").Items
                Select String.Join(" | ", From s As ListViewItem.ListViewSubItem In item.SubItems Select s.Text)).ToArray()
    End Function

    ' Runs the action, and closes the message box that it shows; returns the box's text (Mono keeps it in msgbox_text).
    Private Function MessageOf(action As Action) As String
        Dim text As String = Nothing
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim box = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
                                   ' Ticks that fire before the box appears do nothing.
                                   If box Is Nothing Then Return
                                   ' The timer stops before the box closes, so a later tick can't
                                   ' read the box again.
                                   timer.Stop()
                                   text = CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box))
                                   box.Close()
                               End Sub
        ' The timer starts before the action because the message box blocks the action until the
        ' box closes. Ticks still fire every 50 ms inside the box's modal loop.
        timer.Start()
        action()
        timer.Dispose()
        ' The result stays Nothing when no box was shown.
        Return text
    End Function

    Private Function ClickHelp(name As String) As String
        Return MessageOf(Sub() CType(form.MainMenuStrip.Items("ヘルプHToolStripMenuItem"), ToolStripMenuItem).DropDownItems(name).PerformClick())
    End Function

    <Fact>
    Public Sub StartShowsTheSearchWindowWithTheCustomers()
        Assert.Equal("SEARCH", form.Text)
        ' The customers appear in name order, as ComboBoxselect.comdata sorts the folder names.
        Assert.Equal({"CUSTOMER-A", "CUSTOMER-B"}, Find(Of ComboBox)("ComboBox1").Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub ChoosingACustomerClearsTheListFocusesTheNumberAndSearchesThatCustomer()
        Dim box = Find(Of TextBox)("TextBox1")
        box.Text = "A100"
        ' Focus moves to the list first, so the next assertion shows that the selection handler
        ' returns focus to the number box.
        Find(Of ListView)("ListView1").Focus()
        Find(Of ComboBox)("ComboBox1").SelectedItem = "CUSTOMER-B"
        Assert.Empty(Rows())
        Assert.Same(box, form.ActiveControl)
        box.Text = "A10"
        ' Only A100-09 is listed for "A10", which shows the search is limited to the chosen
        ' customer's folder. Splitting on a space keeps the first column.
        Assert.Equal({"A100-09"}, Rows().Select(Function(r) r.Split(" "c)(0)))
    End Sub

    <Fact>
    Public Sub TypingANumberListsTheMatchingDrawingsOrSaysThereAreNone()
        Dim box = Find(Of TextBox)("TextBox1")
        Dim label = Find(Of Label)("Label3")
        ' The write times are fixed so the date column is predictable. The third drawing lies
        ' under OLD, which shows the search reaches nested folders.
        File.SetLastWriteTime(Drawings & "CUSTOMER-A/A100-01/A100-01.jpg", #3/4/2021 10:00#)
        File.SetLastWriteTime(Drawings & "CUSTOMER-A/A100-02/A100-02.jpg", #11/30/2022 23:00#)
        File.SetLastWriteTime(Drawings & "CUSTOMER-A/OLD/A100-03/A100-03.jpg", #7/8/2019#)
        box.Text = "Z9"
        Assert.Empty(Rows())
        Assert.True(label.Visible)
        Assert.Equal("加工履歴はありません。", label.Text)

        box.Text = "A100"
        Dim folder = Path.Combine(Environment.CurrentDirectory, Drawings & "CUSTOMER-A/")
        Assert.Equal({$"A100-01 | 2021/03/04 | {folder}A100-01/00000001",
                      $"A100-02 | 2022/11/30 | {folder}A100-02/00000001",
                      $"A100-03 | 2019/07/08 | {folder}OLD/A100-03/00000001"}, Rows().OrderBy(Function(r) r))
        Assert.False(label.Visible)
    End Sub

    <Fact>
    Public Sub DoubleClickOpensTheDrawingThatWasFound()
        Dim list = Find(Of ListView)("ListView1")
        Find(Of TextBox)("TextBox1").Text = "A100-03"
        list.Items(0).Selected = True
        ' Mono can't open a document (see NOTES.md): it answers "Access denied" for a file that is there, and
        ' ERROR_FILE_NOT_FOUND (2) for a path that isn't. The drawing lies in OLD/A100-03/.
        Dim e = Assert.Throws(Of TargetInvocationException)(
            Sub() GetType(Control).GetMethod("OnDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(list, {EventArgs.Empty}))
        ' Code 5 rather than 2 shows that the handler opened the drawing's real path inside the
        ' nested folder.
        Assert.Equal(5, CType(e.InnerException, ComponentModel.Win32Exception).NativeErrorCode)
    End Sub

    <Fact>
    Public Sub FullWidthCharactersAreRefusedAndTheNumberEmptied()
        Dim box = Find(Of TextBox)("TextBox1")
        Assert.Equal("全角文字は入力できません。", MessageOf(Sub() box.Text = "A1あ"))
        Assert.Equal("", box.Text)
        ' Once the number box is emptied, it lists nothing and also hides the no-history label.
        Assert.Empty(Rows())
        Assert.False(Find(Of Label)("Label3").Visible)
    End Sub

    <Fact>
    Public Sub HelpCreditsShowsTheMakers()
        Assert.Equal("制作" & vbCrLf & "renlefen　quareza", ClickHelp("制作ToolStripMenuItem"))
    End Sub

    <Fact>
    Public Sub HelpVersionShowsTheProductAndVersion()
        Assert.Equal("WindowsApplication1" & vbCrLf & "1.0.0.0", ClickHelp("バージョンToolStripMenuItem"))
    End Sub
End Class
