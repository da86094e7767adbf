''' <summary>
''' Loads the line list, the chosen conductor and the towers of the chosen line into Module1.
''' </summary>
Module DB_Connect

    ''' <summary>
    ''' Fills dtKinsencmd with the Master rows (LineName, ControlCode) in ClsDB.DtMaster's order,
    ''' the order ComboBoxLine colours its items by.
    ''' </summary>
    Public Sub MDB_Kinsen_cmd()
        Dim dt As DataTable = ClsDB.GetKinsenMasterDt()
        If dt Is Nothing Then
            Exit Sub
        End If
        dtKinsencmd = dt.Copy
    End Sub

    ''' <summary>
    ''' Makes dtSelectPowerLine a one-row table of dtPowerLine.Rows(intPLindex), with 重量_SI
    ''' (N/m) = 重量 (kg/m) x 9.80665.
    ''' </summary>
    Public Sub SelectPowerLine()
        dtSelectPowerLine = dtPowerLine.Clone
        dtSelectPowerLine.ImportRow(dtPowerLine.Rows(intPLindex))
        dtSelectPowerLine.Columns.Add("重量_SI", GetType(Decimal))
        dtSelectPowerLine.Rows(0)("重量_SI") = CDec(dtSelectPowerLine.Rows(0)("重量")) * 9.80665D
    End Sub

    ''' <summary>
    ''' Reads the towers of the line dtKinsencmd.Rows(intLineindex) into the 1-based arrays:
    ''' tower i is row i - 1, and span a (tower a to a + 1) is held on the row of tower a + 1.
    ''' </summary>
    Public Sub MDB_KinsenSekou()
        Dim dt As DataTable = ClsDB.GetKinsenDt(dtKinsencmd.Rows(intLineindex)("ControlCode").ToString)
        If dt Is Nothing Then
            TK = 0
            Exit Sub
        End If

        TK = dt.Rows.Count
        ReDim NO(TK) : ReDim TKS(TK) : ReDim TKS_NAME(TK) : ReDim H(TK)
        ReDim S_cgs(TK) : ReDim NOtoNO(TK)

        For i As Integer = 1 To TK
            Dim row As DataRow = dt.Rows(i - 1)
            NO(i) = row(ClsCH.KINSEN1_CN_TNO).ToString
            If row(ClsCH.KINSEN1_CN_GAISHI).ToString.Contains("1") Then
                TKS(i) = 1
                TKS_NAME(i) = "STR"
            Else
                TKS(i) = 0
                TKS_NAME(i) = "SUS"
            End If
            If row(ClsCH.KINSEN2_CN_H).ToString = "" Then
                H(i) = 0
            Else
                H(i) = CDec(row(ClsCH.KINSEN2_CN_H))
            End If
            If i >= 2 Then
                S_cgs(i - 1) = CDec(row(ClsCH.KINSEN2_CN_S))
                NOtoNO(i - 1) = row(ClsCH.KINSEN2_CN_NONO).ToString
            End If
        Next
    End Sub

End Module
