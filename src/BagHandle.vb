' Records bag movements (sale, purchase or loss) in the Bag table, ties each one to a voucher
' number, posts a pair of opposite entries to per-ledger tables named L plus the ledger id, and
' adjusts a per-date row in stockBAG. saveMaster_Click drives the main path: it validates the
' radio buttons and text boxes, inserts the Bag row, calls VoucherSave to allocate a voucher,
' posts ledger rows for Sale or Purchase, writes the voucher number back into Bag, refreshes the
' grid and then calls GunnyPur or GunnySale. dele_Click reverses those writes, and updat_Click
' runs delete then save, linked through the deleted flag. Every database method shares the
' connection cn and the fields st, adp, cmd, r, ds1 and dsDepo, so each call overwrites whatever
' the previous call left in them.
Imports System.Data.OleDb
Public Class BagHandle
    ''' <summary>
    ''' Builds a command on the shared connection cn and adds each value as a positional parameter
    ''' named "?". OleDb binds these by order, not by name, so vals must follow the order of the ?
    ''' marks in sql. For example, SqlCmd("... where a=? and b=?", x, y) binds x to a and y to b.
    ''' Text concatenated into sql, such as Ttra or dbr in saveMaster_Click, takes no parameter
    ''' slot.
    ''' </summary>
    Private Function SqlCmd(ByVal sql As String, ByVal ParamArray vals() As Object) As OleDbCommand
        Dim c As New OleDbCommand(sql, cn)
        For Each v As Object In vals
            c.Parameters.AddWithValue("?", v)
        Next
        Return c
    End Function
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Looks up a ledger by name and returns the first column of its first row, converted with Val.
    ''' It returns 0 after a message when no row matches. On an exception it shows the error and
    ''' returns the Integer default of 0, which calBalance treats as an invalid ledger. Callers
    ''' build the ledger's table name as "L" followed by this id.
    ''' </summary>
    Public Function LedgerId(ByVal ln As String) As Integer
        Try
            st = "select * from Ledger  where Lname=?"
            adp = New OleDb.OleDbDataAdapter(SqlCmd(st, ln))
            Dim ds As New DataSet
            r = adp.Fill(ds, "cha")
            If r <> 0 Then
                ' Val yields 0 for text that does not start with a number.
                LedgerId = Val(ds.Tables("cha").Rows(0).Item(0).ToString)
            Else
                MsgBox("Invalid Ledger-" & ln)
                LedgerId = 0
            End If
        Catch ex As Exception
            MsgBox("Not Created." & ex.ToString)
        End Try
    End Function
    ''' <summary>
    ''' Lists Bag rows whose TranDate, converted with cdate, lies between the two date pickers
    ''' inclusive, ordered by TranNo. co shows the row count that Fill returns.
    ''' </summary>
    Private Sub print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles print.Click
        st = "select * from Bag where cdate(TranDate) between cdate(?) and cdate(?) order by TranNo"
        adp = New OleDb.OleDbDataAdapter(SqlCmd(st, dp1.Text, dp2.Text))
        dsDepo = New DataSet()
        ' The grid is bound before Fill and bound again afterwards with DataMember "cha", because
        ' the "cha" table exists only once Fill has created it.
        dg1.DataSource = dsDepo
        r = adp.Fill(dsDepo, "cha")
        co.Text = r
        dg1.DataSource = dsDepo
        dg1.DataMember = "cha"
    End Sub
    ''' <summary>
    ''' Saves the entry on screen. The order matters: the Bag row is inserted first, VoucherSave
    ''' then replaces vno.Text with a fresh number, the ledger rows use that number, and the Bag row
    ''' is updated to hold it. The Finally block closes cn even when updat_Click is the caller.
    ''' </summary>
    Private Sub saveMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveMaster.Click
        Dim Ttra As String
        Dim brno As Integer
        Try
            ' Loss posts no ledger rows, so it needs neither a party (rBuy) nor a from-ledger
            ' (lna).
            If Trd3.Checked = False Then
                If rBuy.Text = "" Or lna.Text = "" Then
                    MsgBox(" 'Issue To / Purchase From' or 'From  Ledgers' Type.")
                    Exit Sub
                End If
            End If
            Ttra = ""
            ' Clearing the payment radios for Loss leaves dbr empty and makes the later
            ' Cash/Credit check skip Loss.
            If Trd1.Checked = True Then
                Ttra = "Sale"
            Else
                If Trd2.Checked = True Then
                    Ttra = "Purchase"
                Else
                    If Trd3.Checked = True Then
                        Ttra = "Loss"
                        rd11.Checked = False
                        rd22.Checked = False
                        rd33.Checked = False
                    Else
                        MsgBox("Transaction Type not Selected.")
                        Exit Sub
                    End If
                End If
            End If

            ' A TranNo and a commodity (cnam) are required for every type.
            If rNo.Text.Trim = "" Or Ttra = "" Or cnam.Text = "" Or cnam.Text = "" Then
                MsgBox(" Empty Bag Type.")
                Exit Sub
            End If
            ' dbr is stored in the eleventh Bag column, and rNo_SelectedIndexChanged maps these
            ' exact strings back to the radios. Any change of wording has to be made in both
            ' places. The value "lock" is reserved for rows that dele_Click refuses to delete.
            Dim dbr As String = ""
            If rd11.Checked = True Then
                dbr = "Cash"
            Else
                If rd22.Checked Then
                    dbr = "NEFT / RTGS"
                Else
                    If rd33.Checked Then
                        dbr = "Credit"
                    Else
                        dbr = ""
                    End If
                End If
            End If
            ' Sale and Purchase need one payment mode. Loss passes with none.
            If rd11.Checked = False And rd22.Checked = False And rd33.Checked = False Then
                If Trd3.Checked = False Then
                    MsgBox("Cash or Credit Not Selected.")
                    Exit Sub
                End If
            End If
            If cn.State = ConnectionState.Closed Then cn.Open()

            ' The fourteen values are positional: TranNo, TranDate, type, bag count, voucher,
            ' party, remark, commodity, brand, from-ledger, payment mode, rate, amount and an
            ' empty last column. They supply eleven parameters in the order of the SqlCmd
            ' arguments below. The voucher stored here is the number on screen before VoucherSave;
            ' the update further down replaces it.
            st = "INSERT INTO Bag VALUES(?,?,'" & Ttra & "',?,?,?,?,?,?,?,'" & dbr & "',?,?,'')"
            cmd = SqlCmd(st, rNo.Text, rdat.Text, bag.Text.Trim, CDbl(vno.Text.Trim), rBuy.Text, rrem.Text, cnam.Text, TyNa.Text, lna.Text, drat.Text, damt.Text)
            cmd.ExecuteNonQuery()
            ' From this call onward, vno.Text holds the newly allocated voucher number, and every
            ' ledger row below uses it.
            Call VoucherSave()
            brno = 0
            ' Purchase writes one row to lna's ledger naming rBuy and one row to rBuy's ledger
            ' naming lna, always with opposite Dr/Cr marks. Each row has eight values: voucher,
            ' date, Dr or Cr, counterpart, narration, two amount columns and remark. Cr rows put
            ' damt in the sixth value and 0 in the seventh; Dr rows do the reverse. With Cash,
            ' lna's ledger gets Dr "Purchase" and rBuy's ledger gets Cr "Receipt". With NEFT the
            ' narrations are "Purchase Journal" and "Receipt Journal". With Credit, lna gets the
            ' Cr row and rBuy the Dr row.
            If Trd2.Checked = True Then
                brno = LedgerId(lna.Text)
                If rd11.Checked Then
                    st = "insert into L" & brno & " values(?,?,'" & "Dr" & "',?,'" & "Purchase" & "',0,?,?)"
                Else
                    If rd22.Checked Then
                        st = "insert into L" & brno & " values(?,?,'" & "Dr" & "',?,'" & "Purchase Journal" & "',0,?,?)"
                    Else
                        st = "insert into L" & brno & " values(?,?,'" & "Cr" & "',?,'" & "Receipt Journal" & "',?,0,?)"
                    End If

                End If
                cmd = SqlCmd(st, CDbl(vno.Text), rdat.Text, rBuy.Text, damt.Text, rrem.Text)
                cmd.ExecuteNonQuery()

                brno = LedgerId(rBuy.Text)
                If rd11.Checked Then
                    st = "insert into L" & brno & " values(?,?,'" & "Cr" & "',?,'" & "Receipt" & "',?,0,?)"
                Else
                    If rd22.Checked Then
                        st = "insert into L" & brno & " values(?,?,'" & "Cr" & "',?,'" & "Receipt Journal" & "',?,0,?)"
                    Else
                        st = "insert into L" & brno & " values(?,?,'" & "Dr" & "',?,'" & "Purchase Journal" & "',0,?,?)"
                    End If
                End If
                cmd = SqlCmd(st, CDbl(vno.Text), rdat.Text, lna.Text, damt.Text, rrem.Text)
                cmd.ExecuteNonQuery()
            Else
                ' Sale mirrors Purchase with the marks swapped. With Cash, lna gets Cr "Sale" and
                ' rBuy gets Dr "Payment". With Credit, lna gets Dr "Payment Journal" and rBuy gets
                ' Cr "Sale Journal". Loss matches neither branch and writes no ledger rows.
                If Trd1.Checked = True Then
                    brno = LedgerId(lna.Text)
                    If rd11.Checked Then
                        st = "insert into L" & brno & " values(?,?,'" & "Cr" & "',?,'" & "Sale" & "',?,0,?)"
                    Else
                        If rd22.Checked Then
                            st = "insert into L" & brno & " values(?,?,'" & "Cr" & "',?,'" & "Sale Journal" & "',?,0,?)"
                        Else
                            st = "insert into L" & brno & " values(?,?,'" & "Dr" & "',?,'" & "Payment Journal" & "',0,?,?)"
                        End If

                    End If
                    cmd = SqlCmd(st, CDbl(vno.Text), rdat.Text, rBuy.Text, damt.Text, rrem.Text)
                    cmd.ExecuteNonQuery()

                    brno = LedgerId(rBuy.Text)
                    If rd11.Checked Then
                        st = "insert into L" & brno & " values(?,?,'" & "Dr" & "',?,'" & "Payment" & "',0,?,?)"
                    Else
                        If rd22.Checked Then
                            st = "insert into L" & brno & " values(?,?,'" & "Dr" & "',?,'" & "Payment Journal" & "',0,?,?)"
                        Else
                            st = "insert into L" & brno & " values(?,?,'" & "Cr" & "',?,'" & "Sale Journal" & "',?,0,?)"
                        End If
                    End If
                    cmd = SqlCmd(st, CDbl(vno.Text), rdat.Text, lna.Text, damt.Text, rrem.Text)
                    cmd.ExecuteNonQuery()
                End If
            End If
            ' Writes the new voucher number into the Bag row inserted above, matched by TranNo.
            st = "update Bag set VNo=? where TranNo=?"
            cmd = SqlCmd(st, vno.Text, CDbl(rNo.Text))
            cmd.ExecuteNonQuery()

            st = "select  * from  Bag order by cdate(TranDate),TranNo"
            Call showItem(st)
            ' Purchase adds the bag count to Production for the entry date, and Sale and Loss add
            ' it to Delivered. The Bag, voucher and ledger rows are already written when this
            ' runs, and the stock methods report their own errors without rethrowing.
            If Trd2.Checked Then
                Call GunnyPur("save", "BAG", bag.Text)
            Else
                Call GunnySale("save", "BAG", bag.Text)
            End If
            MsgBox(" Successfully Saved Data.")
        Catch ex As Exception
            ' An exception stops the remaining steps, but statements that have already executed
            ' are not undone.
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Adjusts Production in table "stock" &amp; chh for the date in rdat. Only "save" and "delete"
    ''' do anything; any other oper is ignored. qn is concatenated into the SQL as a number, so qn =
    ''' 25 gives "Production=Production+25". A delete subtracts qn only when a row for that date
    ''' exists; with no row, nothing changes. The method opens cn when it is closed but leaves it
    ''' open for the caller to close.
    ''' </summary>
    Public Sub GunnyPur(ByVal oper As String, ByVal chh As String, ByVal qn As Double)
        Try
            If cn.State = ConnectionState.Closed Then cn.Open()

            ' There is one stock row per date. The first movement on a date inserts a row with qn
            ' in Production, its third column. Later movements add qn to Production on the
            ' existing row.
            If oper = "save" Then
                st = "select * from stock" & chh & " where SDate=?"
                adp = New OleDb.OleDbDataAdapter(SqlCmd(st, rdat.Text))
                ds1 = New DataSet()
                r = adp.Fill(ds1, "cha")
                If r = 0 Then
                    st = "insert into stock" & chh & " values(?,0," & qn & ",0,0)"
                Else
                    st = "update stock" & chh & " set Production=Production+" & qn & "  where cdate(SDate)=cdate(?)"
                End If
                cmd = SqlCmd(st, rdat.Text)
                r = cmd.ExecuteNonQuery
            Else
                If oper = "delete" Then
                    st = "select * from stock" & chh & " where SDate=?"
                    adp = New OleDb.OleDbDataAdapter(SqlCmd(st, rdat.Text))
                    ds1 = New DataSet()
                    r = adp.Fill(ds1, "cha")
                    If r <> 0 Then
                        st = "update stock" & chh & " set Production=Production-" & qn & "  where cdate(SDate)=cdate(?)"
                        cmd = SqlCmd(st, rdat.Text)
                        r = cmd.ExecuteNonQuery
                    End If
                End If
            End If
        Catch ex As Exception
            ' Every failure, whatever its cause, is reported with this text plus the exception.
            ' The caller is not told and carries on.
            MsgBox(chh & " has no Opening Balance." & Environment.NewLine & ex.ToString)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' The Delivered counterpart of GunnyPur, used for Sale and Loss. On delete it subtracts qn
    ''' when the date's row exists: Delivered 40 minus a 10-bag entry leaves 30.
    ''' </summary>
    Public Sub GunnySale(ByVal oper As String, ByVal chh As String, ByVal qn As Double)
        Try
            If cn.State = ConnectionState.Closed Then cn.Open()

            ' This follows the same pattern as GunnyPur on Delivered: a new date's row is inserted
            ' with qn in its fourth column, and an existing row has qn added to Delivered.
            If oper = "save" Then
                st = "select * from stock" & chh & " where SDate=?"
                adp = New OleDb.OleDbDataAdapter(SqlCmd(st, rdat.Text))
                ds1 = New DataSet()
                r = adp.Fill(ds1, "cha")
                If r = 0 Then
                    st = "insert into stock" & chh & " values(?,0,0," & qn & ",0)"
                Else
                    st = "update stock" & chh & " set Delivered=Delivered+" & qn & "  where cdate(SDate)=cdate(?)"
                End If
                cmd = SqlCmd(st, rdat.Text)
                r = cmd.ExecuteNonQuery
            Else
                If oper = "delete" Then
                    st = "select * from stock" & chh & " where SDate=?"
                    adp = New OleDb.OleDbDataAdapter(SqlCmd(st, rdat.Text))
                    ds1 = New DataSet()
                    r = adp.Fill(ds1, "cha")
                    If r <> 0 Then
                        st = "update stock" & chh & " set Delivered=Delivered-" & qn & "  where cdate(SDate)=cdate(?)"
                        cmd = SqlCmd(st, rdat.Text)
                        r = cmd.ExecuteNonQuery
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(chh & " has no Opening Balance." & Environment.NewLine & ex.ToString)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Returns max(vNo)+1 from Voucher. On an empty table the max is DBNull, whose ToString is "",
    ''' so numbering starts at 1. A max of 57 gives 58. The number is not reserved here; it is taken
    ''' only when VoucherSave inserts it. After an error message the function returns 0.
    ''' </summary>
    Public Function VoucherNo() As Long
        Try
            Dim s As String = "select max(vNo) from Voucher"
            adp = New OleDb.OleDbDataAdapter(s, cn)
            Dim ds As New DataSet
            r = adp.Fill(ds, "cha")
            If ds.Tables("cha").Rows(0).Item(0).ToString = "" Then
                VoucherNo = 1
            Else
                Dim k As Long = (ds.Tables("cha").Rows(0).Item(0) + 1)
                VoucherNo = k
            End If
        Catch ex As Exception
            MsgBox("Not Created." & ex.ToString)
        End Try
    End Function
    ''' <summary>
    ''' Allocates a voucher number, shows it in vno and inserts a Voucher row with that number and
    ''' the entry date. Rethrowing lets saveMaster_Click abandon the rest of the save.
    ''' </summary>
    Public Sub VoucherSave()
        Try
            If cn.State = ConnectionState.Closed Then cn.Open()
            vno.Text = VoucherNo()
            st = "insert into Voucher values(?,?)"
            cmd = SqlCmd(st, CDbl(vno.Text), rdat.Text)
            r = cmd.ExecuteNonQuery
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Runs the given SQL text unchanged on cn, binds the result to the grid and shows the row
    ''' count in co.
    ''' </summary>
    Public Sub showItem(ByVal ddd As String)
        Try
            st = ddd
            adp = New OleDb.OleDbDataAdapter(st, cn)
            dsDepo = New DataSet()
            dg1.DataSource = dsDepo
            r = adp.Fill(dsDepo, "cha")
            co.Text = r
            dg1.DataSource = dsDepo
            dg1.DataMember = "cha"
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Refills the TranNo drop-down each time it is clicked, so entries added since the last refill
    ''' appear.
    ''' </summary>
    Private Sub rNo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rNo.Click
        st = "select  TranNo from Bag order by TranNo"
        adp = New OleDb.OleDbDataAdapter(st, cn)
        ds1 = New DataSet
        r = adp.Fill(ds1, "cha")
        rNo.Items.Clear()
        For j = 0 To r - 1
            rNo.Items.Add(ds1.Tables("cha").Rows(j).Item(0).ToString)
        Next
    End Sub
    ''' <summary>
    ''' Loads one Bag row into the form by TranNo. The column positions read here mirror the insert
    ''' in saveMaster_Click. A non-numeric rNo makes CDbl throw, which ends in the Selection Error
    ''' message. When the stored type or payment text matches none of the known strings, those
    ''' radios keep their previous state.
    ''' </summary>
    Private Sub rNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rNo.SelectedIndexChanged
        Try
            st = "select  * from Bag where TranNo=?"
            adp = New OleDb.OleDbDataAdapter(SqlCmd(st, CDbl(rNo.Text)))
            Dim ds As New DataSet
            r = adp.Fill(ds, "cha")
            If r = 0 Then
                MsgBox(" Invalid Challan Code.")
                Exit Sub
            End If
            rdat.Text = ds.Tables("cha").Rows(0).Item(1).ToString
            If ds.Tables("cha").Rows(0).Item(2).ToString = "Sale" Then
                Trd1.Checked = True
            Else
                If ds.Tables("cha").Rows(0).Item(2).ToString = "Purchase" Then
                    Trd2.Checked = True
                Else
                    If ds.Tables("cha").Rows(0).Item(2).ToString = "Loss" Then
                        Trd3.Checked = True
                    End If
                End If
            End If
            bag.Text = ds.Tables("cha").Rows(0).Item(3).ToString
            vno.Text = ds.Tables("cha").Rows(0).Item(4).ToString
            rBuy.Text = ds.Tables("cha").Rows(0).Item(5).ToString
            rrem.Text = ds.Tables("cha").Rows(0).Item(6).ToString
            cnam.Text = ds.Tables("cha").Rows(0).Item(7).ToString
            TyNa.Text = ds.Tables("cha").Rows(0).Item(8).ToString
            lna.Text = ds.Tables("cha").Rows(0).Item(9).ToString
            If ds.Tables("cha").Rows(0).Item(10).ToString = "" Then
                rd11.Checked = False
                rd22.Checked = False
                rd33.Checked = False
            Else
                If ds.Tables("cha").Rows(0).Item(10).ToString = "Cash" Then
                    rd11.Checked = True
                Else
                    If ds.Tables("cha").Rows(0).Item(10).ToString = "Credit" Then
                        rd33.Checked = True
                    Else
                        If ds.Tables("cha").Rows(0).Item(10).ToString = "NEFT / RTGS" Then
                            rd22.Checked = True
                        Else
                            ' Rows marked "lock" only produce a notice here; dele_Click is what
                            ' refuses to delete them.
                            If ds.Tables("cha").Rows(0).Item(10).ToString = "lock" Then
                                MsgBox("Lock Record as It created from RICE-Sale Option.")
                            End If
                        End If
                    End If
                End If
            End If
            drat.Text = ds.Tables("cha").Rows(0).Item(11).ToString
            damt.Text = ds.Tables("cha").Rows(0).Item(12).ToString
        Catch ex As Exception
            MsgBox(" Selection Error" & ex.ToString)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Clears the form, reloads the TranNo list and proposes the next TranNo as max(TranNo)+1. An
    ''' empty table gives 1, and a max of 120 gives 121. Numbers assigned to Text properties are
    ''' converted to strings implicitly.
    ''' </summary>
    Private Sub new_inv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles new_inv.Click
        rd11.Checked = False
        rd22.Checked = False
        rd33.Checked = False
        Trd1.Checked = False
        Trd2.Checked = False
        Trd3.Checked = False
        crd1.Checked = False
        crd2.Checked = False
        crd3.Checked = False

        drat.Text = 0
        damt.Text = 0
        Dim ds As New DataSet
        dg1.DataSource = ds
        bag.Text = 0
        rNo.Text = ""
        cnam.Text = ""
        TyNa.Text = ""
        vno.Text = "0"
        rBuy.Text = ""
        lna.Text = ""
        rrem.Text = ""

        ds = New DataSet
        Try
            st = "select  TranNo from Bag order by TranNo"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            ds = New DataSet
            r = adp.Fill(ds, "cha")
            rNo.Items.Clear()
            For j = 0 To r - 1
                rNo.Items.Add(ds.Tables("cha").Rows(j).Item(0).ToString)
            Next
            st = "select max(TranNo) from  Bag"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            ds = New DataSet
            r = adp.Fill(ds, "cha")
            ' max over an empty table returns DBNull, whose ToString is "".
            If ds.Tables("cha").Rows(0).Item(0).ToString = "" Then
                rNo.Text = 1
            Else
                Dim k As Integer = (ds.Tables("cha").Rows(0).Item(0) + 1)
                rNo.Text = k
            End If
            ds = New DataSet
            dg1.DataSource = ds
        Catch ex As Exception
            MsgBox("  Database Read Error " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the party list with each ledger's second column, sorted case-insensitively through
    ''' ucase.
    ''' </summary>
    Private Sub rBuy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rBuy.Click
        st = "select * from Ledger order by ucase(Lname)"
        adp = New OleDb.OleDbDataAdapter(st, cn)
        ds1 = New DataSet
        r = adp.Fill(ds1, "cha")

        rBuy.Items.Clear()
        For i = 0 To r - 1
            rBuy.Items.Add(ds1.Tables("cha").Rows(i).Item(1).ToString)
        Next
    End Sub
    Private Sub rBuy_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rBuy.SelectedIndexChanged
        ' Choosing a party switches to Credit with BAGS as the from-ledger; the BAGS or blank
        ' that Cash, NEFT and New write into rBuy does not. Setting Checked in code raises
        ' CheckedChanged but not Click, so rd33_Click, which would clear rBuy, does not run.
        If rBuy.Text = "BAGS" Or rBuy.Text = "" Then Exit Sub
        rd33.Checked = True
        lna.Text = "BAGS"
    End Sub

    ''' <summary>
    ''' True once dele_Click has deleted the entry; updat_Click saves anew only then.
    ''' </summary>
    Dim deleted As Boolean

    ''' <summary>
    ''' Deletes the entry whose TranNo is in rNo. It stops if the user declines or if the stored row
    ''' is marked "lock". Otherwise it removes the Bag row, refreshes the grid, reverses stock, and
    ''' removes every row carrying vno.Text's voucher from each ledger table, from each table named
    ''' in tables, and from Voucher. vno.Text must therefore hold the entry's voucher, as
    ''' rNo_SelectedIndexChanged leaves it.
    ''' </summary>
    Private Sub dele_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dele.Click
        ' Reset before anything else so that declining, a lock, an empty rNo or an error all leave
        ' it False for updat_Click.
        deleted = False
        If MessageBox.Show(" Confirm Delete/Update ? Data will be deleted/updated permanently.", "Delete-Update", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then Exit Sub

        Dim r1 As Integer
        Dim t, i As Integer
        Try
            If rNo.Text = "" Then
                MsgBox(" Empty Data.")
                Exit Sub
            End If
            st = "select * from Bag where TranNo=?"
            adp = New OleDb.OleDbDataAdapter(SqlCmd(st, CDbl(rNo.Text)))
            ds1 = New DataSet
            r1 = adp.Fill(ds1, "cha")
            ' When no Bag row matches, the lock check is skipped but the later steps still run,
            ' and oldBags falls back to the bag count on screen.
            If r1 <> 0 Then
                If ds1.Tables("cha").Rows(0).Item(10).ToString = "lock" Then
                    MsgBox("Delete Not Possible as It created from RICE-Sale Option.")
                    Exit Sub
                End If
            End If
            If cn.State = ConnectionState.Closed Then cn.Open()
            st = "delete from Bag where TranNo=?"
            cmd = SqlCmd(st, CDbl(rNo.Text))
            cmd.ExecuteNonQuery()
            st = "select  * from  Bag"
            Call showItem(st)
            ' Stock is reversed by the bag count of the deleted row, so an update that changes the
            ' count on screen takes back what was stored; the type and date are those on screen
            ' (Trd2, rdat). Sale and Loss both go to GunnySale, because only Purchase goes through
            ' GunnyPur.
            Dim oldBags As String = bag.Text
            If r1 <> 0 Then oldBags = ds1.Tables("cha").Rows(0).Item(3).ToString
            If Trd2.Checked Then
                Call GunnyPur("delete", "BAG", oldBags)
            Else
                Call GunnySale("delete", "BAG", oldBags)
            End If
            st = "select * from Ledger order by LName"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            ' Each ledger has its own table L<id>. Errors on one table are ignored so the loop
            ' reaches the rest.
            For j = 0 To r - 1
                t = ds1.Tables("cha").Rows(j).Item(0).ToString
                Try
                    st = "delete from L" & t & " where vNo=?"
                    cmd = SqlCmd(st, CDbl(vno.Text))
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                End Try
            Next
            ' tables lists further table names that carry a VNo column. A failure on any of them
            ' is ignored.
            For i = 0 To tables.Length - 1
                Try
                    st = "delete from " & tables(i) & " where VNo=?"
                    cmd = SqlCmd(st, CDbl(vno.Text))
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                End Try
            Next
            st = "delete from Voucher where VNo=?"
            cmd = SqlCmd(st, CDbl(vno.Text))
            cmd.ExecuteNonQuery()

            ' Set only after the Voucher row has been removed, so any earlier exception leaves it
            ' False.
            deleted = True
            MsgBox(" Successfully Delete.")
        Catch ex As Exception
            ' Every failure shows this one message. deleted stays False, so updat_Click does not
            ' save.
            MsgBox("Empty Data or Improper Data Enter. Check Properly.")
        Finally
            cn.Close()
        End Try
    End Sub
    Private Sub updat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updat.Click
        If MessageBox.Show(" Confirm Update ?", "Update", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then Exit Sub
        Try
            If rNo.Text = "" Then
                MsgBox(" Empty Data.")
                Exit Sub
            End If
            ' An update is a delete followed by a fresh save under the same TranNo. dele_Click
            ' asks for its own confirmation; when it deletes nothing, nothing is saved. The save
            ' draws a new voucher number from max(vNo)+1, taken after the old voucher has been
            ' removed.
            Call dele_Click(sender, e)
            ' saveMaster_Click reads the form again, so the replacement row takes the values
            ' currently on screen under the same TranNo.
            If Not deleted Then Exit Sub
            Call saveMaster_Click(sender, e)
        Catch ex As Exception
            MsgBox("Empty Data or Improper Data Enter. Check Properly.")
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Resets the form through new_inv_Click, then loads the bank lists. toBan receives column 3
    ''' and idno receives column 0 of each BankMaster row, added in the same order, so the same
    ''' index in both lists refers to the same row.
    ''' </summary>
    Private Sub PaddyBagHandle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call new_inv_Click(sender, e)

        Try
            st = "select * from BankMaster order by BName"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            ds1 = New DataSet()
            r = adp.Fill(ds1, "cha")
            toBan.Items.Clear()
            idno.Items.Clear()
            For j = 0 To r - 1
                toBan.Items.Add(ds1.Tables("cha").Rows(j).Item(3))
                idno.Items.Add(ds1.Tables("cha").Rows(j).Item(0))
            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the first cell of the clicked row (TranNo) into rNo. The header (index -1) and the
    ''' grid's last row are rejected.
    ''' </summary>
    Private Sub dg1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellClick
        Try
            If e.RowIndex < 0 Or e.RowIndex = dg1.RowCount - 1 Then
                MsgBox("Selection is wrong. Double click on cell")
                Exit Sub
            End If
            rNo.Text = dg1.Rows(e.RowIndex).Cells(0).Value
        Catch ex As Exception
            MsgBox(" Database error.")
        Finally
        End Try
    End Sub
    Private Sub dg1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellContentClick

    End Sub
    ''' <summary>
    ''' Shows the Bag rows for the selected commodity, narrowed to the brand in TyNa when chb1 is
    ''' ticked, and computes the balance as purchases minus sales minus losses. For example,
    ''' Purchase 100, Sale 30 and Loss 5 give "65 Bags". Rows whose type text is none of the three
    ''' are not counted.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If cnam.Text = "" Then
            MsgBox(" Empty Bag Type.")
            Exit Sub
        End If
        Dim i, br As Integer
        Dim bo As String
        Dim an, pn, wn As Integer

        If chb1.Checked Then
            st = "select * from  Bag where Commodity=? and BrandName=?"
            adp = New OleDb.OleDbDataAdapter(SqlCmd(st, cnam.Text, TyNa.Text))
        Else
            st = "select * from  Bag where Commodity=?"
            adp = New OleDb.OleDbDataAdapter(SqlCmd(st, cnam.Text))
        End If

        dsDepo = New DataSet()
        dg1.DataSource = dsDepo
        r = adp.Fill(dsDepo, "cha")
        co.Text = r
        dg1.DataSource = dsDepo
        dg1.DataMember = "cha"
        an = 0 : pn = 0 : wn = 0
        For i = 0 To r - 1
            br = dsDepo.Tables("cha").Rows(i).Item(3).ToString
            bo = dsDepo.Tables("cha").Rows(i).Item(2).ToString
            If bo = "Sale" Then
                an = an + br
            Else
                If bo = "Purchase" Then
                    pn = pn + br
                Else
                    If bo = "Loss" Then
                        wn = wn + br
                    End If
                End If
            End If
        Next
        cStock.Text = (pn - an - wn) & " Bags"
    End Sub
    Private Sub rd2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Trd2.CheckedChanged
    End Sub
    ''' <summary>
    ''' The panels change only on Click, so setting Trd2.Checked in code, as
    ''' rNo_SelectedIndexChanged does, leaves them as they were.
    ''' </summary>
    Private Sub rd2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Trd2.Click
        panPur.Visible = True
        panBank.Visible = True
    End Sub

    Private Sub rd1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Trd1.CheckedChanged
    End Sub
    Private Sub rd1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Trd1.Click
        panPur.Visible = True
        panBank.Visible = True
    End Sub
    Private Sub rd3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Trd3.CheckedChanged
    End Sub
    ''' <summary>
    ''' Loss needs neither a party nor a payment mode, so both panels are hidden.
    ''' </summary>
    Private Sub rd3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Trd3.Click
        panPur.Visible = False
        panBank.Visible = False
    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click

    End Sub

    ''' <summary>
    ''' Fills the account list with column 5 of every BankMaster row for the chosen bank. When no
    ''' row matches, the previous accounts stay in the list.
    ''' </summary>
    Private Sub toBan_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toBan.SelectedIndexChanged
        Try
            st = "select * from BankMaster where BName=?"
            adp = New OleDb.OleDbDataAdapter(SqlCmd(st, toBan.Text))
            ds1 = New DataSet()
            r = adp.Fill(ds1, "cha")
            If r <> 0 Then
                toAcno.Items.Clear()
                For j = 0 To r - 1
                    toAcno.Items.Add(ds1.Tables("cha").Rows(j).Item(5))
                Next
            Else
                MsgBox("Wrong Bank Name.")
            End If
        Catch ex As Exception
            MsgBox("Opening Balance not set.")
        End Try
    End Sub

    ''' <summary>
    ''' Finds the chosen bank account, puts its id (column 0) in idno, and uses its type (column 2)
    ''' to tick rd1 for OD or rd2 for C/A. It builds lna as bank, type and account number, for
    ''' example "Bank-OD, 1234", then shows that ledger's balance. For any other type, lna keeps its
    ''' old text and calBalance still runs on it.
    ''' </summary>
    Private Sub toAcno_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toAcno.SelectedIndexChanged
        Dim s As String = "select * from BankMaster where BName=? and AcNo=?"
        adp = New OleDb.OleDbDataAdapter(SqlCmd(s, toBan.Text, toAcno.Text))
        Dim ds As New DataSet
        r = adp.Fill(ds, "cha")
        If r = 0 Then
            MsgBox("Bnak Data Not Valid.")
            Exit Sub
        End If
        idno.Text = ds.Tables("cha").Rows(0).Item(0).ToString
        If ds.Tables("cha").Rows(0).Item(2).ToString = "OD" Then
            rd1.Checked = True
            lna.Text = toBan.Text & "-OD, " & toAcno.Text
        Else
            If ds.Tables("cha").Rows(0).Item(2).ToString = "C/A" Then
                rd2.Checked = True
                lna.Text = toBan.Text & "-C/A, " & toAcno.Text
            Else
                MsgBox("A/C Type Not Given.")
            End If
        End If
        Call calBalance(lna.Text)
    End Sub
    ''' <summary>
    ''' Computes a ledger's balance at the entry date: opening debit and credit from the Ledger row,
    ''' plus the sixth and seventh columns (items 5 and 6) of every row in L&lt;id&gt; dated on or
    ''' before rdat. toBal is debit minus credit, and bal adds the entry amount. For example,
    ''' opening 1000/0 and rows totalling 200/500 give toBal 700; with damt 50, bal is 750.
    ''' </summary>
    Public Sub calBalance(ByVal le As String)
        Try
            Dim i, bno As Integer
            Dim deb, cre As Double
            bno = LedgerId(le)
            ' LedgerId has already shown its own message by the time this one appears.
            If bno = 0 Then
                MsgBox("Invalid Ledger.")
                Exit Sub
            End If
            deb = LedgerOpenDebit(le)
            cre = LedgerOpenCredit(le)
            st = "select * from L" & bno & " where cdate(VDate) <= cdate(?)  order by cdate(VDate)"
            adp = New OleDb.OleDbDataAdapter(SqlCmd(st, rdat.Text))
            Dim ds As New DataSet()
            r = adp.Fill(ds, "cha")
            For i = 0 To r - 1
                deb = deb + Val(ds.Tables("cha").Rows(i).Item(5).ToString)
                cre = cre + Val(ds.Tables("cha").Rows(i).Item(6).ToString)
            Next
            toBal.Text = deb - cre
            bal.Text = Val(toBal.Text) + Val(damt.Text)
        Catch ex As Exception
            MsgBox("Error." & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the ledger's opening debit from Ledger column 8, or 0 when the name is not found. On
    ''' an exception it returns the Double default of 0 after a message.
    ''' </summary>
    Public Function LedgerOpenDebit(ByVal ln As String) As Double
        Try
            st = "select * from Ledger  where Lname=?"
            adp = New OleDb.OleDbDataAdapter(SqlCmd(st, ln))
            Dim ds As New DataSet
            r = adp.Fill(ds, "cha")
            If r <> 0 Then
                LedgerOpenDebit = Val(ds.Tables("cha").Rows(0).Item(8).ToString)
            Else
                LedgerOpenDebit = 0
            End If
        Catch ex As Exception
            MsgBox("Not Created." & ex.ToString)
        End Try
    End Function
    ''' <summary>
    ''' Same lookup as LedgerOpenDebit, but reads the opening credit from column 9.
    ''' </summary>
    Public Function LedgerOpenCredit(ByVal ln As String) As Double
        Try
            st = "select * from Ledger  where Lname=?"
            adp = New OleDb.OleDbDataAdapter(SqlCmd(st, ln))
            Dim ds As New DataSet
            r = adp.Fill(ds, "cha")
            If r <> 0 Then
                LedgerOpenCredit = Val(ds.Tables("cha").Rows(0).Item(9).ToString)
            Else
                LedgerOpenCredit = 0
            End If
        Catch ex As Exception
            MsgBox("Not Created." & ex.ToString)
        End Try
    End Function

    Private Sub rBuy_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rBuy.TextChanged

    End Sub

    Private Sub rd11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd11.CheckedChanged

    End Sub
    ''' <summary>
    ''' Cash makes the Cash ledger the from-ledger and hides the bank panel. For Sale and Purchase
    ''' the party becomes BAGS, so the ledger rows pair Cash with BAGS. Loss gets no party.
    ''' </summary>
    Private Sub rd11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd11.Click
        lna.Text = "Cash"
        panBank.Visible = False
        If Trd1.Checked = True Then
            rBuy.Text = "BAGS"
        Else
            If Trd2.Checked = True Then
                rBuy.Text = "BAGS"
            Else
                If Trd3.Checked = True Then
                    rBuy.Text = ""
                Else
                    MsgBox("Transaction Type not Selected.")
                End If
            End If
        End If
    End Sub
    Private Sub rd22_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd22.CheckedChanged
    End Sub
    ''' <summary>
    ''' NEFT clears lna so that choosing a bank account in toAcno fills it, and shows the bank panel
    ''' for that choice.
    ''' </summary>
    Private Sub rd22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd22.Click
        lna.Text = ""
        panBank.Visible = True
        If Trd1.Checked = True Then
            rBuy.Text = "BAGS"
        Else
            If Trd2.Checked = True Then
                rBuy.Text = "BAGS"
            Else
                If Trd3.Checked = True Then
                    rBuy.Text = ""
                Else
                    MsgBox("Transaction Type not Selected.")
                End If
            End If
        End If
    End Sub
    Private Sub rd33_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd33.CheckedChanged
    End Sub
    ''' <summary>
    ''' Credit clears the party so one must be picked from rBuy, and sets BAGS as the from-ledger
    ''' for Sale and Purchase.
    ''' </summary>
    Private Sub rd33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd33.Click
        rBuy.Text = ""
        panBank.Visible = False
        If Trd1.Checked = True Then
            lna.Text = "BAGS"
        Else
            If Trd2.Checked = True Then
                lna.Text = "BAGS"
            Else
                If Trd3.Checked = True Then
                    lna.Text = ""
                Else
                    MsgBox("Transaction Type not Selected.")
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' The amount is bag count times rate, formatted to two decimals: 25 bags at 12.5 give
    ''' "312.50". The text boxes are converted to numbers implicitly for the multiplication.
    ''' </summary>
    Private Sub drat_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drat.Leave
        damt.Text = Format((bag.Text * drat.Text), "0.00")
    End Sub
    Private Sub drat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drat.TextChanged

    End Sub
    ''' <summary>
    ''' Clicking the amount recomputes it, so it matches the current bag count and rate even if the
    ''' rate box was never left.
    ''' </summary>
    Private Sub damt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles damt.Click
        damt.Text = Format((bag.Text * drat.Text), "0.00")
    End Sub
    Private Sub damt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles damt.TextChanged

    End Sub
    Private Sub crd1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles crd1.CheckedChanged

    End Sub
    ''' <summary>
    ''' Lists commodities whose names contain RICE, except BROKEN_RICE and RICE_BRAN.
    ''' </summary>
    Private Sub crd1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles crd1.Click
        Try
            st = "select Commodity from commo where Commodity like '%RICE%' and not (Commodity ='BROKEN_RICE' or Commodity ='RICE_BRAN')  order by 1"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            ds1 = New DataSet()
            r = adp.Fill(ds1, "cha")
            cnam.Items.Clear()
            For j = 0 To r - 1
                cnam.Items.Add(ds1.Tables("cha").Rows(j).Item(0).ToString)
            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    Private Sub crd2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles crd2.CheckedChanged
    End Sub
    ''' <summary>
    ''' Lists commodities whose names contain PADDY.
    ''' </summary>
    Private Sub crd2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles crd2.Click
        Try
            st = "select Commodity from commo where Commodity like '%PADDY%' order by 1"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            ds1 = New DataSet()
            r = adp.Fill(ds1, "cha")
            cnam.Items.Clear()
            For j = 0 To r - 1
                cnam.Items.Add(ds1.Tables("cha").Rows(j).Item(0).ToString)
            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    Private Sub crd3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles crd3.CheckedChanged
    End Sub
    ''' <summary>
    ''' Lists commodities whose names contain neither RICE nor PADDY.
    ''' </summary>
    Private Sub crd3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles crd3.Click
        Try
            st = "select Commodity from commo where NOT (Commodity like '%RICE%' OR Commodity  like '%PADDY%')  order by 1"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            ds1 = New DataSet()
            r = adp.Fill(ds1, "cha")
            cnam.Items.Clear()
            For j = 0 To r - 1
                cnam.Items.Add(ds1.Tables("cha").Rows(j).Item(0).ToString)
            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub



    ''' <summary>
    ''' Offers the distinct brand names already stored in Bag. Errors are ignored and leave the list
    ''' empty.
    ''' </summary>
    Private Sub TyNa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TyNa.Click
        Try
            st = "select distinct BrandName from Bag order by 1"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            ds1 = New DataSet()
            r = adp.Fill(ds1, "cha")
            TyNa.Items.Clear()
            For j = 0 To r - 1
                TyNa.Items.Add(ds1.Tables("cha").Rows(j).Item(0).ToString)
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TyNa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TyNa.SelectedIndexChanged

    End Sub
End Class
