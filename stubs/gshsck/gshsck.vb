' Stand-in for the protect-key (HASP dongle) check gshsck. No key can be had here, so it always
' refuses: when shown it says that no protect key was found and closes, and IstFrmHaspCheck
' stays Nothing. Nothing here sets it.
Namespace gshsck

    Public Class FrmHsck
        Inherits Form

        Private Shared _IstFrmHaspCheck As FrmHsck

        Private _guid As String

        Public Sub New(ByVal guid As String)
            _guid = guid
            Me.Text = "プロテクトキーの確認"
            Me.ShowInTaskbar = False
        End Sub

        Public Shared ReadOnly Property IstFrmHaspCheck() As FrmHsck
            Get
                Return _IstFrmHaspCheck
            End Get
        End Property

        Private Sub FrmHsck_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
            MessageBox.Show("プロテクトキーが見つかりません。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
        End Sub

    End Class

End Namespace
