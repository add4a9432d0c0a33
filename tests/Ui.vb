Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs the program's forms on one UI thread, as the program itself would, and answers the
''' dialogs they open (message boxes, input boxes, file dialogs and the program's own modal
''' forms) in the order a test gives. Every dialog's text is kept in Seen.
''' </summary>
Public Module Ui
    Private Host As Form
    Private ReadOnly Answers As New Queue(Of Func(Of Form, Boolean))
    Private ReadOnly Handled As New HashSet(Of Form)
    Private Misfit As String
    ''' <summary>The caption and text of every dialog answered since the last Reset.</summary>
    Public ReadOnly Seen As New List(Of String)

    ''' <summary>The folder beside the program, where Data\ and Default\ are.</summary>
    Public ReadOnly Property AppDir As String
        Get
            Return Path.GetDirectoryName(GetType(Form_Main).Assembly.Location)
        End Get
    End Property

    Private Sub EnsureStarted()
        If Host IsNot Nothing Then Return
        Dim ready As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                Host = New Form With {.ShowInTaskbar = False, .Opacity = 0}
                                AddHandler Host.Load, Sub() ready.Set()
                                Application.Run(Host)
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        ready.WaitOne()
    End Sub

    ''' <summary>Closes every form of the program and lays Data\ anew from Default\.</summary>
    Public Sub Reset()
        EnsureStarted()
        [Call](Function()
                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                       If f IsNot Host Then f.Dispose()
                   Next
                   Return 0
               End Function)
        Seen.Clear()
        Answers.Clear()
        Handled.Clear()
        Directory.SetCurrentDirectory(AppDir)
        If Directory.Exists(Path.Combine(AppDir, "Data")) Then Directory.Delete(Path.Combine(AppDir, "Data"), True)
        Directory.CreateDirectory(Path.Combine(AppDir, "Data"))
        For Each f In Directory.GetFiles(Path.Combine(AppDir, "Default"))
            File.Copy(f, Path.Combine(AppDir, "Data", Path.GetFileName(f)))
        Next
    End Sub

    ''' <summary>Lays Data\ anew and starts the program as the trial, up to its main menu.</summary>
    Public Function StartMain() As Form_Main
        Reset()
        Dim main As Form_Main = Nothing
        Act(Sub()
                main = New Form_Main()
                main.Show()
            End Sub, Input(Nothing), Msg(MsgBoxResult.Ok), Msg(MsgBoxResult.Yes))
        Seen.Clear()
        Return main
    End Function

    ''' <summary>Clicks a button as a user would: the tab pages that hold it are brought to the front first.</summary>
    Public Sub Press(b As Button)
        Dim p As Control = b.Parent
        Do While p IsNot Nothing
            Dim page = TryCast(p, TabPage)
            If page IsNot Nothing Then CType(page.Parent, TabControl).SelectedTab = page
            p = p.Parent
        Loop
        b.PerformClick()
    End Sub

    ''' <summary>Clicks a cell of a grid (its button columns: 詳細, 仕入先に貼付 ...) as the user clicks it.</summary>
    Public Sub ClickCell(grid As DataGridView, column As Integer, row As Integer)
        GetType(DataGridView).GetMethod("OnCellContentClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(column, row)})
    End Sub

    ''' <summary>Whether a grid draws anything but its background inside a cell, as its text.</summary>
    Public Function Inked(grid As DataGridView, column As Integer, row As Integer) As Boolean
        Dim r = grid.GetCellDisplayRectangle(column, row, False)
        r.Inflate(-2, -2)
        Using bmp As New Drawing.Bitmap(grid.Width, grid.Height)
            grid.DrawToBitmap(bmp, New Drawing.Rectangle(0, 0, grid.Width, grid.Height))
            Dim background = bmp.GetPixel(r.Left, r.Top)
            Return Enumerable.Range(r.Left, r.Width).Any(Function(x) Enumerable.Range(r.Top, r.Height).Any(Function(y) bmp.GetPixel(x, y) <> background))
        End Using
    End Function

    ''' <summary>
    ''' Runs SQL, with values for its ? markers, on Data\販売管理.mdb through the program's own OleDb
    ''' classes (System.Data.dll has the same names), and returns the rows it gives.
    ''' </summary>
    Public Function Sql(text As String, ParamArray values() As Object) As DataTable
        Dim asm = GetType(Form_Main).Assembly
        Dim cn As Object = Activator.CreateInstance(asm.GetType("System.Data.OleDb.OleDbConnection"), "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\Data\販売管理.mdb")
        Try
            Dim cmd As Object = cn.CreateCommand()
            cmd.CommandText = text
            For Each v In values
                cmd.Parameters.AddWithValue("?", v)
            Next
            Dim t As New DataTable
            Activator.CreateInstance(asm.GetType("System.Data.OleDb.OleDbDataAdapter"), cmd).Fill(t)
            Return t
        Finally
            cn.Dispose()
        End Try
    End Function

    ''' <summary>The first value of the rows SQL gives, or Nothing.</summary>
    Public Function Scalar(text As String) As Object
        Dim t = Sql(text)
        Return If(t.Rows.Count > 0, t.Rows(0)(0), Nothing)
    End Function

    ''' <summary>Sets one key of Data\Settings.ini (HtmlOutput:1 for HTML output).</summary>
    Public Sub Setting(key As String, value As String)
        Dim ini As String = Path.Combine(AppDir, "Data", "Settings.ini")
        Dim sjis = System.Text.Encoding.GetEncoding("Shift_JIS")
        Dim lines = File.ReadAllLines(ini, sjis).Select(Function(l) If(l.StartsWith(key & ":"), key & ":" & value, l))
        File.WriteAllLines(ini, lines, sjis)
    End Sub

    ''' <summary>The first sheet of a saved .xls.</summary>
    Public Function ReadSheet(file As String) As NPOI.SS.UserModel.ISheet
        Using s = System.IO.File.OpenRead(file)
            Return New NPOI.HSSF.UserModel.HSSFWorkbook(s).GetSheetAt(0)
        End Using
    End Function

    ''' <summary>Runs f on the UI thread and returns its result.</summary>
    Public Function [Call](Of T)(f As Func(Of T)) As T
        Return DirectCast(Host.Invoke(f), T)
    End Function

    ''' <summary>
    ''' Runs a on the UI thread, answering each dialog it opens with the next of answers, and
    ''' waits until it returns. A dialog with no answer left fails the test.
    ''' </summary>
    Public Sub Act(a As Action, ParamArray answersInOrder() As Func(Of Form, Boolean))
        EnsureStarted()
        For Each x In answersInOrder
            Answers.Enqueue(x)
        Next
        Dim r As IAsyncResult = Host.BeginInvoke(a)
        Dim limit As Date = Now.AddSeconds(60)
        Do Until r.IsCompleted
            Thread.Sleep(50)
            Dim problem As String = [Call](Function() AnswerOne())
            If problem IsNot Nothing Then
                Throw New Exception(problem)
            End If
            If Now > limit Then Throw New TimeoutException("still running; seen: " & String.Join(" | ", Seen))
        Loop
        Host.EndInvoke(r)
        If Answers.Count > 0 Then
            Dim n As Integer = Answers.Count
            Answers.Clear()
            Throw New Exception(n & " answer(s) not used; seen: " & String.Join(" | ", Seen))
        End If
    End Sub

    ''' <summary>Finds the newest modal dialog not yet answered and answers it.</summary>
    Private Function AnswerOne() As String
        Dim dialog As Form = Nothing
        For Each f As Form In Application.OpenForms
            If f IsNot Host AndAlso f.Visible AndAlso f.Modal AndAlso Not Handled.Contains(f) Then dialog = f
        Next
        If dialog Is Nothing OrElse Misfit IsNot Nothing Then
            Dim earlier As String = Misfit
            Misfit = Nothing
            Return earlier
        End If
        Dim text As String = DialogText(dialog)
        If Answers.Count = 0 Then
            Return "unexpected dialog: " & text & "; seen: " & String.Join(" | ", Seen)
        End If
        Handled.Add(dialog)
        Seen.Add(text)
        Dim answer = Answers.Dequeue()
        ' Answered later on the same thread, so that a dialog the answer opens is answered too.
        Host.BeginInvoke(Sub()
                             If Not answer(dialog) Then Misfit = "the answer did not fit the dialog: " & text
                         End Sub)
        Dim m As String = Misfit
        Misfit = Nothing
        Return m
    End Function

    ''' <summary>The caption and the message of a dialog (the message box keeps it in a field).</summary>
    Public Function DialogText(f As Form) As String
        Dim s As String = f.Text
        Dim fi = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If fi IsNot Nothing Then s &= ": " & CStr(fi.GetValue(f))
        ' The program's own forms are known by their caption; the input box shows its prompt in a label.
        If f.GetType().Assembly Is GetType(Form_Main).Assembly Then Return s
        For Each c As Control In AllControls(f)
            If TypeOf c Is Label Then s &= ": " & c.Text
        Next
        Return s
    End Function

    Public Iterator Function AllControls(parent As Control) As IEnumerable(Of Control)
        For Each c As Control In parent.Controls
            Yield c
            For Each d In AllControls(c)
                Yield d
            Next
        Next
    End Function

    Private Function ClickButton(f As Form, result As DialogResult) As Boolean
        For Each c In AllControls(f)
            Dim b = TryCast(c, Button)
            If b IsNot Nothing AndAlso b.DialogResult = result Then
                b.PerformClick()
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>Answers a message box with the button of that result.</summary>
    Public Function Msg(result As MsgBoxResult) As Func(Of Form, Boolean)
        ' The message box's own buttons carry no DialogResult here; closing the form with it
        ' gives the same answer.
        Return Function(f)
                   f.DialogResult = CType(result, DialogResult)
                   Return True
               End Function
    End Function

    ''' <summary>Answers an input box with text, or cancels it when text is Nothing.</summary>
    Public Function Input(text As String) As Func(Of Form, Boolean)
        Return Function(f)
                   If text Is Nothing Then Return ClickButton(f, DialogResult.Cancel)
                   For Each c In AllControls(f)
                       If TypeOf c Is TextBox Then c.Text = text
                   Next
                   Return ClickButton(f, DialogResult.OK)
               End Function
    End Function

    ''' <summary>Answers a save, open or folder dialog with a full path, or cancels it when Nothing.</summary>
    Public Function FileName(fullPath As String) As Func(Of Form, Boolean)
        Return Function(f)
                   If fullPath Is Nothing Then
                       f.DialogResult = DialogResult.Cancel
                       Return True
                   End If
                   Dim folder = TryCast(f.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(f), FolderBrowserDialog)
                   If folder IsNot Nothing Then
                       folder.SelectedPath = fullPath
                       f.DialogResult = DialogResult.OK
                       Return True
                   End If
                   Dim box = AllControls(f).OfType(Of ComboBox).FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown AndAlso c.GetType() Is GetType(ComboBox))
                   If box Is Nothing OrElse f.AcceptButton Is Nothing Then Return False
                   box.Text = fullPath
                   CType(f.AcceptButton, Button).PerformClick()
                   Return True
               End Function
    End Function

    ''' <summary>Lets the test work a modal form of the program; the test closes it.</summary>
    Public Function Dialog(Of T As Form)(work As Action(Of T)) As Func(Of Form, Boolean)
        Return Function(f)
                   Dim typed = TryCast(f, T)
                   If typed Is Nothing Then Return False
                   work(typed)
                   Return True
               End Function
    End Function
End Module
