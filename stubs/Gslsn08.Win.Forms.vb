' Stand-in for the maker's form library Gslsn08.Win.Forms (message boxes, error box, form
' sizing and the progress dialog), which cannot be had here. Called members only.
Imports Microsoft.VisualBasic.ApplicationServices

Namespace Gslsn08.Win.Forms

    ''' <summary>
    ''' Shows a standard MessageBox with the overloads that the program calls.
    ''' </summary>
    Public Class MessageBoxCust

        Public Shared Function Show(ByVal text As String) As DialogResult
            Return MessageBox.Show(text)
        End Function

        Public Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function

        Public Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon, ByVal defaultButton As MessageBoxDefaultButton) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon, defaultButton)
        End Function

    End Class

    ''' <summary>
    ''' Shows an unhandled error with its exception; exitApp ends the application afterwards.
    ''' </summary>
    Public Class MessageBoxError

        Public Shared Sub Show(ByVal title As String, ByVal message As String, ByVal e As UnhandledExceptionEventArgs)
            Show(title, message, e, False)
        End Sub

        Public Shared Sub Show(ByVal title As String, ByVal message As String, ByVal e As UnhandledExceptionEventArgs, ByVal exitApp As Boolean)
            ' The exception's first lines only: a whole stack trace makes the box taller than the screen.
            Dim lines() As String = e.Exception.ToString().Split({Environment.NewLine}, StringSplitOptions.None)
            MessageBox.Show(message & Environment.NewLine & Environment.NewLine & String.Join(Environment.NewLine, lines.Take(15)), title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.ExitApplication = exitApp
        End Sub

    End Class

    Public Class FormControl

        ''' <summary>
        ''' Sets the form's size and location, or maximizes it.
        ''' </summary>
        Public Shared Sub ChangeFormSize(ByVal frm As Form, ByVal maximize As Boolean, ByVal width As Integer, ByVal height As Integer, ByVal x As Integer, ByVal y As Integer)
            If maximize Then
                frm.WindowState = FormWindowState.Maximized
            Else
                frm.WindowState = FormWindowState.Normal
                frm.Size = New Size(width, height)
                frm.Location = New Point(x, y)
            End If
        End Sub

    End Class

    ''' <summary>
    ''' Progress dialog shown while a report is built: a caption text and a bar up to max.
    ''' </summary>
    Public Class dlgWait
        Inherits Form

        Private _lblText As New Label
        Private _bar As New ProgressBar

        Public Sub New(ByVal max As Integer)
            Me.Text = "処理中"
            Me.FormBorderStyle = FormBorderStyle.FixedDialog
            Me.ControlBox = False
            Me.ShowInTaskbar = False
            Me.StartPosition = FormStartPosition.CenterScreen
            Me.ClientSize = New Size(300, 80)
            _lblText.SetBounds(12, 10, 276, 20)
            _bar.SetBounds(12, 40, 276, 20)
            _bar.Maximum = max
            Me.Controls.Add(_lblText)
            Me.Controls.Add(_bar)
        End Sub

        Public Property FreeText() As String
            Get
                Return _lblText.Text
            End Get
            Set(ByVal value As String)
                _lblText.Text = value
            End Set
        End Property

        Public Sub NowCount(ByVal count As Integer)
            _bar.Value = Math.Max(_bar.Minimum, Math.Min(_bar.Maximum, count))
            _bar.Refresh()
        End Sub

        Public Sub CloseDlg()
            Me.Close()
        End Sub

    End Class

End Namespace
