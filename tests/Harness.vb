Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports DataDynamics.ActiveReports.Document

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's own forms for the tests: one UI thread for all WinForms work, the
''' protect-key check passed behind by reflection (the stand-in itself always refuses), a fresh
''' data folder, and modal windows answered from a timer in the order they open.
''' </summary>
Public Module Harness

    Private _ui As Control
    Private ReadOnly _answers As New Queue(Of Func(Of Form, DialogResult))
    Private ReadOnly _handled As New List(Of Form)
    Private _timer As System.Windows.Forms.Timer

    ''' <summary>Caption and text of every modal window answered, in order.</summary>
    Public ReadOnly Dialogs As New List(Of String)

    ''' <summary>The working folder: C:/PLCData and backup below it, as the program expects.</summary>
    Public WorkDir As String

    ''' <summary>Runs action on the UI thread and rethrows what it threw.</summary>
    Public Sub OnUi(ByVal action As Action)
        If _ui Is Nothing Then StartUi()
        Dim err As Exception = Nothing
        _ui.Invoke(New MethodInvoker(Sub()
                                         Try
                                             action()
                                         Catch ex As Exception
                                             err = ex
                                         End Try
                                     End Sub))
        If err IsNot Nothing Then Throw New Exception(err.ToString(), err)
    End Sub

    Private Sub StartUi()
        Dim ready As New ManualResetEvent(False)
        Dim th As New Thread(Sub()
                                 _ui = New Control
                                 _ui.CreateControl()
                                 Dim h As IntPtr = _ui.Handle
                                 _timer = New System.Windows.Forms.Timer With {.Interval = 50}
                                 AddHandler _timer.Tick, AddressOf AnswerTick
                                 _timer.Start()
                                 ready.Set()
                                 Application.Run()
                             End Sub)
        th.SetApartmentState(ApartmentState.STA)
        th.IsBackground = True
        th.Start()
        ready.WaitOne()
        ' Behind the key check: the stand-in never sets this, a test does.
        GetType(gshsck.FrmHsck).GetField("_IstFrmHaspCheck", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, New gshsck.FrmHsck(""))
    End Sub

    ''' <summary>
    ''' A fresh folder with the sample databases in backup/ and in C:/PLCData/.
    ''' </summary>
    Public Function NewWorkDir() As String
        Dim backup As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "backup")
        WorkDir = Path.Combine(Path.GetTempPath(), "gasen-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(WorkDir, "backup"))
        Directory.CreateDirectory(Path.Combine(WorkDir, "C:", "PLCData"))
        For Each f As String In Directory.GetFiles(backup, "*.mdb")
            File.Copy(f, Path.Combine(WorkDir, "backup", Path.GetFileName(f)))
            File.Copy(f, Path.Combine(WorkDir, "C:", "PLCData", Path.GetFileName(f)))
        Next
        Return WorkDir
    End Function

    ''' <summary>
    ''' Queues answers for the next modal windows: each gets the window and returns the result
    ''' that closes it. A DialogResult answers a message box.
    ''' </summary>
    Public Sub Answer(ByVal ParamArray answers() As Object)
        SyncLock _answers
            For Each a As Object In answers
                If TypeOf a Is DialogResult Then
                    Dim r As DialogResult = CType(a, DialogResult)
                    _answers.Enqueue(Function(f) r)
                Else
                    _answers.Enqueue(CType(a, Func(Of Form, DialogResult)))
                End If
            Next
        End SyncLock
    End Sub

    Private _unanswered As Integer

    Private Sub AnswerTick(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If f.Modal AndAlso f.Visible AndAlso Not _handled.Contains(f) Then
                Dim answer As Func(Of Form, DialogResult) = Nothing
                SyncLock _answers
                    If _answers.Count > 0 Then
                        answer = _answers.Dequeue()
                        _unanswered = 0
                    Else
                        ' A window no test expected is closed after a second, so a run never hangs.
                        _unanswered += 1
                        If _unanswered < 20 Then Exit Sub
                        _unanswered = 0
                        answer = Function(x) DialogResult.Cancel
                        Dialogs.Add("UNEXPECTED")
                    End If
                End SyncLock
                _handled.Add(f)
                Dim fld As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Dialogs.Add(f.Text & "|" & If(fld Is Nothing, "", CStr(fld.GetValue(f))))
                ' Answered from the message loop, not inside Tick, so that the timer still runs
                ' for windows that the answer itself opens.
                _ui.BeginInvoke(New MethodInvoker(Sub() f.DialogResult = answer(f)))
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>The last answered window's caption and text.</summary>
    Public Function LastDialog() As String
        Return If(Dialogs.Count = 0, "", Dialogs(Dialogs.Count - 1))
    End Function

    ''' <summary>
    ''' The main screen as the program opens it (the default instance that the reports read), new
    ''' and shown, on fresh sample data unless told otherwise: any earlier one is disposed first.
    ''' </summary>
    Public Function NewMain(Optional ByVal freshData As Boolean = True) As FrmMain
        Dim frm As FrmMain = Nothing
        If freshData Then Environment.CurrentDirectory = NewWorkDir()
        OnUi(Sub()
                 Global.GasenJidoTyouryoku.My.MyProject.Forms.FrmMain = Nothing
                 frm = Global.GasenJidoTyouryoku.My.MyProject.Forms.FrmMain
                 frm.Show()
             End Sub)
        Return frm
    End Function

    ''' <summary>Finds a control of a form by name, at any depth.</summary>
    Public Function Find(Of T As Control)(ByVal frm As Control, ByVal name As String) As T
        Return CType(frm.Controls.Find(name, True)(0), T)
    End Function
    ''' <summary>The table behind a grid of a maintenance screen.</summary>
    Public Function Grid(ByVal f As Form, ByVal name As String) As DataTable
        Return CType(Find(Of DataGridView)(f, name).DataSource, DataTable)
    End Function

    ''' <summary>Presses a maintenance screen's 保存.</summary>
    Public Sub Save(ByVal f As Form)
        Find(Of Button)(f, "btnSave").PerformClick()
    End Sub

    ''' <summary>Sets a text box of the main screen (the box's own text checks run).</summary>
    Public Sub SetText(ByVal frm As Control, ByVal name As String, ByVal value As String)
        Find(Of TextBox)(frm, name).Text = value
    End Sub

    ''' <summary>
    ''' Fills the inputs both modes share: ACSR 160, Tmax 2000 kgf, high season 15 ℃ / 100 kgf/㎡,
    ''' low season -5 ℃ / 50 kgf/㎡ with 6 mm ice, no wind and no ice for the sag, -10 to 40 ℃.
    ''' </summary>
    Public Sub FillCommon(ByVal frm As Control)
        Find(Of ComboBox)(frm, "cmbDenryokusen").SelectedIndex = 1
        SetText(frm, "txtMinSetOndo", "-10")
        SetText(frm, "txtMaxSetOndo", "40")
        SetText(frm, "txtSetOndoStep", "10")
        SetText(frm, "txtFusoku", "0")
        SetText(frm, "txtKeisanSurito", "0")
        SetText(frm, "txtTmax", "2000")
        SetText(frm, "txtKouonkiOndo", "15")
        SetText(frm, "txtKouonkiFuatsu", "100")
        SetText(frm, "txtTeionkiOndo", "-5")
        SetText(frm, "txtTeionkiFuatsu", "50")
        SetText(frm, "txtSekkeiSurito", "6")
        SetText(frm, "TxtTyuusyaku", "試験計算")
    End Sub

    ''' <summary>Chooses 単独 or 連続 on the main screen, answering its confirmation with Yes.</summary>
    Public Sub ChooseMode(ByVal frm As Control, ByVal radio As String)
        Answer(DialogResult.Yes)
        OnUi(Sub() Find(Of RadioButton)(frm, radio).PerformClick())
    End Sub

    ''' <summary>
    ''' Presses 計算 and returns what the sheet window printed (Nothing when no sheet opened);
    ''' answers for messages that come first may be given.
    ''' </summary>
    Public Function Calculate(ByVal frm As Control, ByVal ParamArray before() As Object) As List(Of PageItem)
        Dim items As List(Of PageItem) = Nothing
        Answer(before)
        Answer(New Func(Of Form, DialogResult)(Function(f)
                                                   ' A message box instead of the sheet leaves Nothing.
                                                   If TypeOf f Is FrmActiveReport Then items = SheetItems(f)
                                                   Return DialogResult.Cancel
                                               End Function))
        OnUi(Sub() Find(Of Button)(frm, "btnKeisan").PerformClick())
        SyncLock _answers
            _answers.Clear()
        End SyncLock
        Return items
    End Function

    ''' <summary>Everything the sheet window's viewer holds, page by page in print order.</summary>
    Public Function SheetItems(ByVal frm As Form) As List(Of PageItem)
        Return CType(frm, FrmActiveReport).Viewer1.Document.Pages.SelectMany(Function(p) p.Items).ToList()
    End Function

    ''' <summary>
    ''' The text of the item named name that follows the first item whose text contains marker.
    ''' </summary>
    Public Function After(ByVal items As List(Of PageItem), ByVal marker As String, ByVal name As String) As String
        Dim i As Integer = items.FindIndex(Function(it) it.Text.Contains(marker))
        Assert.True(i >= 0, "not printed: " & marker)
        Return items.Skip(i).First(Function(it) it.Name = name).Text
    End Function

    ''' <summary>The text of the first item named name.</summary>
    Public Function Printed(ByVal items As List(Of PageItem), ByVal name As String) As String
        Return items.First(Function(it) it.Name = name).Text
    End Function

End Module
