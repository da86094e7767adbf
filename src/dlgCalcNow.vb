''' <summary>
''' Top-most form that centres itself over the form passed to its constructor when it loads, and
''' swallows the key presses it receives.
''' </summary>
Public Class dlgCalcNow

    Private _istFrmOwner As Form
    Private Shared _IstDlgCalcNow As dlgCalcNow

    Public Sub New(ByVal owner As Form)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        _istFrmOwner = owner
        ' IstDlgCalcNow exposes the most recently created dialog until it is disposed, then
        ' returns Nothing.
        _IstDlgCalcNow = Me
        Me.TopMost = True
    End Sub

    Public Shared ReadOnly Property IstDlgCalcNow() As dlgCalcNow
        Get
            Return _IstDlgCalcNow
        End Get
    End Property

    Private Sub dlgCalcNow_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Clears the property only when this instance is the registered one, so disposing an older
        ' dialog leaves a newer one reachable.
        If _IstDlgCalcNow Is Me Then _IstDlgCalcNow = Nothing
    End Sub

    Private Sub dlgCalcNow_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        e.Handled = True
        e.SuppressKeyPress = True
    End Sub

    Private Sub dlgCalcNow_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Setting()
    End Sub

    Private Sub Setting()
        Me.StartPosition = Windows.Forms.FormStartPosition.Manual
        ' Integer division centres the dialog: with the owner at X 100 and width 800, and a dialog
        ' width of 300, X is 100 + 250 = 350.
        Me.Location = New Point(_istFrmOwner.Location.X + (_istFrmOwner.Width - Me.Width) \ 2, _
                                _istFrmOwner.Location.Y + (_istFrmOwner.Height - Me.Height) \ 2)
    End Sub

End Class
