Imports System.Data.OleDb

Partial Public Class PRIME_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs sql on the gemstone database and shows the stones it finds in the grid, the List of
    ''' Stones and the property boxes, with their number in lblTotalStone. False when it fails.
    ''' </summary>
    Private Function Fn_dbConnect(ByVal sql As String) As Boolean
        Fn_dbClrGrid()
        Try
            If ConnObj.State = ConnectionState.Closed Then
                ConnObj.ConnectionString = strConn
                ConnObj.Open()
            End If
            dbDataAdapter = New OleDbDataAdapter(sql, ConnObj)
            dbDataAdapter.Fill(dbDataSet, "allstone2")
        Catch ex As Exception
            Debug.WriteLine("Fn_dbConnect: " + ex.Message)
            Return False
        End Try
        dbDataTable = dbDataSet.Tables("allstone2")
        dbBindingSource.DataSource = dbDataTable
        cboStone.DataSource = dbBindingSource
        cboPName.DataSource = dbBindingSource
        cboPName.DisplayMember = "StoneName"
        SgBindings = New Binding("Text", dbBindingSource, "SgRange")
        RiBindings = New Binding("Text", dbBindingSource, "Ri")
        HardnessBindings = New Binding("Text", dbBindingSource, "Hardness")
        BirefBindings = New Binding("Text", dbBindingSource, "Birefringence")
        txtPSG.DataBindings.Add(SgBindings)
        txtPRI.DataBindings.Add(RiBindings)
        txtPHardness.DataBindings.Add(HardnessBindings)
        txtPBiref.DataBindings.Add(BirefBindings)
        txtPFamily.DataBindings.Add("Text", dbBindingSource, "StoneFamily")
        txtPDesc1.DataBindings.Add("Text", dbBindingSource, "Description1")
        txtPDesc2.DataBindings.Add("Text", dbBindingSource, "Description2")
        txtPDesc3.DataBindings.Add("Text", dbBindingSource, "Description3")
        lblTotalStone.Text = dbDataTable.Rows.Count.ToString
        Return True
    End Function

    Private Sub Fn_dbClrGrid()
        cboStone.DataSource = Nothing
        cboPName.DataSource = Nothing
        dbBindingSource.DataSource = Nothing
        dbDataSet.Reset()
        For Each Box As TextBox In {txtPSG, txtPRI, txtPHardness, txtPBiref, txtPFamily, txtPDesc1, txtPDesc2, txtPDesc3}
            Box.DataBindings.Clear()
            Box.Text = ""
        Next
        lblTotalStone.Text = "0"
    End Sub

    ''' <summary>
    ''' Dictionary: every stone at once.
    ''' </summary>
    Private Sub Fn_CheckSearchAll()
        Fn_dbConnect(strDbSource + " where NEW = true order by stonename")
    End Sub

    ''' <summary>
    ''' The criteria on offer: 1 for R.I. Reading (R.I. and Name until a reading is entered), 2 for
    ''' Dictionary (every criterion, Family too).
    ''' </summary>
    Private Sub Fn_ckbSelect(ByVal Mode As Integer)
        Select Case Mode
            Case 1
                SearchOptionDisabled()
                ckbFamily.Visible = False
                txtS2Family.Visible = False
            Case 2
                SearchOptionEnabled()
                ckbFamily.Enabled = True
                ckbFamily.Visible = True
                txtS2Family.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' The older search panel: its radio chooses the one box that is searched, through the same
    ''' path as the search panel.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ckbColor.Checked = False
        ckbFamily.Checked = False
        ckbName.Checked = rdbName.Checked
        ckbRI.Checked = rdbRI.Checked
        ckbSG.Checked = rdbSG.Checked
        ckbHardness.Checked = rdbHardness.Checked
        If rdbName.Checked Then txtS2Name.Text = txtSName.Text
        If rdbRI.Checked Then txtS2RI.Text = txtSRI.Text
        If rdbSG.Checked Then txtS2SG.Text = txtSSG.Text
        If rdbHardness.Checked Then txtS2Hardness.Text = txtSHardness.Text
        btnSearch2_Click(sender, e)
    End Sub

    Private Sub rdbSearch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbName.CheckedChanged, rdbRI.CheckedChanged, rdbSG.CheckedChanged, rdbHardness.CheckedChanged
        txtSName.Enabled = rdbName.Checked
        txtSRI.Enabled = rdbRI.Checked
        txtSSG.Enabled = rdbSG.Checked
        txtSHardness.Enabled = rdbHardness.Checked
    End Sub

    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSName.KeyDown, txtSRI.KeyDown, txtSSG.KeyDown, txtSHardness.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSearch_Click(sender, e)
        End If
    End Sub

End Class
