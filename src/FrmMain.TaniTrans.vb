' Switches the form between SI (kN) and CGS (kgf) units from a menu item whose text names the
' target system. The click handler reads that text and passes it to TaniTrans, which confirms with
' the user, blanks the tension and wind-pressure inputs, relabels their units, flips the menu text
' to offer the other system and stores the active system in the radio buttons' Tag values.
' _FlagTaniChangeing is raised for the whole switch, including the radio changes made inside it.
' ControlValueClear is a broader reset of text and combo boxes on the form.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Private WithEvents cmbDenryokusen As System.Windows.Forms.ComboBox
    Private WithEvents txtSekkeiSurito As Global.GasenJidoTyouryoku.TextBox_Cust
    Private WithEvents txtTeionkiOndo As Global.GasenJidoTyouryoku.TextBox_Cust
    Private WithEvents txtTeionkiFuatsu As Global.GasenJidoTyouryoku.TextBox_Cust
    Private WithEvents txtKouonkiFuatsu As Global.GasenJidoTyouryoku.TextBox_Cust
    Private WithEvents txtKouonkiOndo As Global.GasenJidoTyouryoku.TextBox_Cust
    Private WithEvents TxtTyuusyaku As Global.GasenJidoTyouryoku.TextBox_Cust

    Private WithEvents btnExit As System.Windows.Forms.Button

    Private WithEvents cmbLineName As Global.GasenJidoTyouryoku.ComboBoxLine
    Private WithEvents rtxtMessage As System.Windows.Forms.RichTextBox
    Private WithEvents txtKeikanStep As Global.GasenJidoTyouryoku.TextBox_Cust

    Public Const PAI As Decimal = 3.14159

#Region "単位変換メニュー・ダイアログ"
    Private Sub tsmTaniTrans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmTaniTrans.Click

        'メニューテキストより単位系を判定 nCGS単位系(kg)への変換申請を行う
        If tsmTaniTrans.Text.Contains(MSGKN) Then
            rdoKn.Checked = True
            rdoKgf.Checked = False
            TaniTrans(MSGKN)
        ElseIf tsmTaniTrans.Text.Contains(MSGKGF) Then
            rdoKgf.Checked = True
            rdoKn.Checked = False
            TaniTrans(MSGKGF)
        End If

    End Sub

    ''' <summary>
    ''' 単位系の変更～完了まで
    ''' </summary>
    ''' <param name="msg">変換する単位系</param>
    Private Sub TaniTrans(ByVal msg As String, Optional ByVal dlg As Boolean = True)

        ' Starts as Yes so that a call with dlg False switches without asking.
        Dim rslt As DialogResult = Windows.Forms.DialogResult.Yes

        If dlg Then
            '単位系を変更する確認メッセージを表示
            rslt = Gslsn08.Win.Forms.MessageBoxCust.Show(msg & "に切り替えます。" & System.Environment.NewLine & _
                                                "特定の入力値がリセットされますがよろしいですか？", "単位系の切り替え確認", MessageBoxButtons.YesNo, _
                                           MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)

        End If
        Me._FlagTaniChangeing = True

        If rslt = Windows.Forms.DialogResult.Yes Then

            'リセットを掛ける項目 TmaxとFuuAtsu関連
            TaniChangeClear()

            '単位コンボを現在設定されているアイテムに変更するとともに、メニュー単位系テキストを変更する nCGS単位系(kg)

            If msg = MSGKN Then

                'rdoKn.Tag、rdoもともどっちでも良かったが、チェックとクリックのどちらしたかで判別用
                SetTani_N()

                'メニューテキストの変更
                tsmTaniTrans.Text = "CGS単位系 [ kgf ]に切替"
                ' The Tag pair records which system is actually in effect; the No branch reads it
                ' to undo a radio check.
                rdoKn.Tag = True
                rdoKgf.Tag = False
                rdoKn.Checked = True
                rdoPrintSI.Checked = True

            ElseIf msg = MSGKGF Then

                SetTani_kg()

                'メニューテキストの変更
                tsmTaniTrans.Text = "SI単位系 [ kN ]に切替"
                rdoKn.Tag = False
                rdoKgf.Tag = True
                rdoKgf.Checked = True
                rdoPrintCGS.Checked = True

            End If
        ElseIf rslt = Windows.Forms.DialogResult.No Then


            ' If the requested system is not already active, the previously active radio button is
            ' checked again. Convert.ToBoolean on a Tag that was never set gives False, so before
            ' any switch it is treated as inactive.
            If msg = MSGKN Then
                If Not Convert.ToBoolean(rdoKn.Tag) Then
                    rdoKgf.Checked = True
                End If
            ElseIf msg = MSGKGF Then
                If Not Convert.ToBoolean(rdoKgf.Tag) Then
                    rdoKn.Checked = True
                End If

            End If
        End If
        Me._FlagTaniChangeing = False

    End Sub
    ''' <summary>
    ''' 単位系の切替時等、データクリアが必要な場合にコントロールをクリアする
    ''' </summary>
    Private Sub ControlValueClear(ByVal cmbNotClear As Boolean)

        ' Only direct children and the direct children of GroupBoxes are visited, so controls
        ' nested deeper are left untouched.
        For Each c As Control In Me.Controls

            If TypeOf c Is TextBox Then
                CType(c, TextBox).Clear()
            ElseIf TypeOf c Is ComboBox AndAlso Not cmbNotClear Then
                ' No item selected, so that any item, the first included, can be picked again.
                CType(c, ComboBox).SelectedIndex = -1
            ElseIf TypeOf c Is GroupBox Then
                For Each sc As Control In c.Controls
                    If TypeOf sc Is TextBox Then
                        CType(sc, TextBox).Clear()
                    ElseIf TypeOf sc Is ComboBox AndAlso Not cmbNotClear Then
                        CType(sc, ComboBox).SelectedIndex = -1
                    End If
                Next
            End If
        Next

        '切替時はこれらをクリア
        If Not cmbNotClear Then
            ' The bound list moves back to its first row and reselects it (Mono); from there the
            ' selection can be taken off.
            Me.cmbDenryokusen.SelectedIndex = -1
            Me.cmbLineName.Text = ""
            Me.cmbDenryokusen.Text = ""
        End If
    End Sub
    Private Sub TaniChangeClear()

        ' Both modes clear the same three fields, and if neither radio is checked nothing is
        ' cleared.
        If Me.rdoTandoku.Checked Then

            Me.txtTmax.Text = ""
            Me.txtKouonkiFuatsu.Text = ""
            Me.txtTeionkiFuatsu.Text = ""
        End If

        If Me.rdoRenzoku.Checked Then
            Me.txtTmax.Text = ""
            Me.txtKouonkiFuatsu.Text = ""
            Me.txtTeionkiFuatsu.Text = ""
        End If

    End Sub

    Private Sub SetTani_N()

        ' Only the unit labels change; values already entered elsewhere are not converted.
        Me.lblTmax.Text = "[kN]"
        Me.lblKouonFuuatsu.Text = "[kN/㎡]"
        Me.lblTeionFuuatsu.Text = "[kN/㎡]"

    End Sub
    Private Sub SetTani_kg()

        Me.lblTmax.Text = "[kgf]"
        Me.lblKouonFuuatsu.Text = "[kgf/㎡]"
        Me.lblTeionFuuatsu.Text = "[kgf/㎡]"

    End Sub

#End Region

End Class
