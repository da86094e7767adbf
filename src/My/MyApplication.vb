' Shows the gshsck.FrmHsck form at startup, built from the executing assembly's GUID, and starts a
' 10-second timer that checks the form's shared IstFrmHaspCheck instance. If that instance is
' missing or disposed at a tick, one message is shown and the process exits with code 1; otherwise
' the timer is stopped and disposed. Unhandled exceptions become titled error dialogs, and load
' failures naming "gshsck" get their own message and close the application.
Option Explicit On
Option Strict On

Imports Gslsn08

Namespace My
    Partial Friend Class MyApplication

        ''' <summary>
        ''' Created in Startup and disposed by its own Tick handler once the check passes.
        ''' </summary>
        Private _Tmr As System.Windows.Forms.Timer
        ''' <summary>
        ''' Set before the message box opens, so a tick arriving while that modal box runs its
        ''' message loop does not show a second box.
        ''' </summary>
        Private _FlagMsg As Boolean

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            Dim frm As gshsck.FrmHsck
            ' Requires the assembly to carry a GuidAttribute, since its Value is read below
            ' without a check.
            Dim asm As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()
            Dim guidAttr As System.Runtime.InteropServices.GuidAttribute = DirectCast(Attribute.GetCustomAttribute(asm, GetType(System.Runtime.InteropServices.GuidAttribute)), System.Runtime.InteropServices.GuidAttribute)
            frm = New gshsck.FrmHsck(guidAttr.Value)
            frm.Show()

            ' 10000 ms, so the first check runs about ten seconds after startup.
            _Tmr = New System.Windows.Forms.Timer
            _Tmr.Interval = 10000
            AddHandler _Tmr.Tick, AddressOf CheckTmr_Tick
            _Tmr.Start()


        End Sub

        ''' <summary>
        ''' Picks a Japanese title and text by exception type and hands the event args to
        ''' MessageBoxError.Show; the empty Catch swallows any failure raised while reporting.
        ''' </summary>
        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException

            Try
                If TypeOf e.Exception Is DivideByZeroException Then
                    Win.Forms.MessageBoxError.Show("除算エラー", "0での除算が行われました。", e)
                ElseIf TypeOf e.Exception Is IndexOutOfRangeException Then
                    Win.Forms.MessageBoxError.Show("境界外インデックスエラー", "境界外のインデック参照が行われました。", e)
                ElseIf TypeOf e.Exception Is InvalidCastException Then
                    Win.Forms.MessageBoxError.Show("変換エラー", "型の変換に失敗しました。", e)

                ElseIf TypeOf e.Exception Is System.IO.FileNotFoundException Then
                    ' HspErrMsg returns True only after showing its own message and setting
                    ' ExitApplication; otherwise the generic EDL01 reinstall message is shown.
                    If HspErrMsg(e) Then
                    Else
                        Win.Forms.MessageBoxError.Show("必要ファイルの読み込みエラー", "必要なファイルが見つからない為起動できませんでした。(EDL01)" + Environment.NewLine + _
                                                   "　プログラムを再インストールしてください。", e, True)
                    End If
                ElseIf TypeOf e.Exception Is System.IO.FileLoadException Then
                    If HspErrMsg(e) Then
                    Else
                        Win.Forms.MessageBoxError.Show("必要ファイルの読み込みエラー", "必要なファイルが見つからない為起動できませんでした。(EDL01)" + Environment.NewLine + _
                                                   "　プログラムを再インストールしてください。", e, True)
                    End If
                ElseIf TypeOf e.Exception Is BadImageFormatException Then
                    If HspErrMsg(e) Then
                    Else
                        Win.Forms.MessageBoxError.Show("必要ファイルの読み込みエラー", "必要なファイルが見つからない為起動できませんでした。(EDL01)" + Environment.NewLine + _
                                                   "　プログラムを再インストールしてください。", e, True)
                    End If
                Else
                    Win.Forms.MessageBoxError.Show("エラー", "", e)
                End If

            Catch ex As Exception
            End Try

        End Sub


        ''' <summary>
        ''' Takes the file name and a code from the three load-failure types: EH001 for not found,
        ''' EH002 for load failure, EH003 for bad image. Any other type leaves the name empty and
        ''' returns False.
        ''' </summary>
        Private Function HspErrMsg(ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) As Boolean


            Dim filename As String = ""
            Dim ErrKind As String = ""


            If TypeOf e.Exception Is System.IO.FileNotFoundException Then

                filename = DirectCast(e.Exception, System.IO.FileNotFoundException).FileName
                ErrKind = "EH001"
            ElseIf TypeOf e.Exception Is System.IO.FileLoadException Then

                filename = DirectCast(e.Exception, System.IO.FileLoadException).FileName
                ErrKind = "EH002"
            ElseIf TypeOf e.Exception Is BadImageFormatException Then

                filename = DirectCast(e.Exception, BadImageFormatException).FileName
                ErrKind = "EH003"
            End If


            ' FileName may be Nothing or empty, and then the caller's generic message is used
            ' instead.
            If Not String.IsNullOrEmpty(filename) Then


                ' String.Contains is case-sensitive, so only the exact lower-case text matches.
                If filename.Contains("gshsck") Then

                    Win.Forms.MessageBoxCust.Show( _
                         "必要なファイルが見つからない為起動できませんでした。(" + ErrKind + ")" + Environment.NewLine + _
                         "　プログラムを再インストールしてください。", _
                         "必要ファイルが見つかりません。", _
                         MessageBoxButtons.OK, _
                         MessageBoxIcon.Exclamation)

                    e.ExitApplication = True
                    Return True

                End If


            End If

            Return False

        End Function


        ''' <summary>
        ''' キー確認フォームが表示されているかチェックする
        ''' </summary>
        Private Sub CheckTmr_Tick(ByVal sender As Object, ByVal e As System.EventArgs)

            ' Nothing or a disposed form at tick time counts as failed startup.
            If gshsck.FrmHsck.IstFrmHaspCheck Is Nothing _
                OrElse gshsck.FrmHsck.IstFrmHaspCheck.IsDisposed Then

                If _FlagMsg = False Then
                    _FlagMsg = True

                    Win.Forms.MessageBoxCust.Show("起動に失敗しました。(EH004)", "起動エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Environment.Exit(1)

                    _FlagMsg = False

                End If


            Else
                ' Once the form exists, the timer is stopped and disposed so the check runs no
                ' more.
                _Tmr.Stop()
                _Tmr.Dispose()

            End If
        End Sub


    End Class
End Namespace
