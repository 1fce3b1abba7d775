' Handlers on this expense form load ledger names into combo boxes when clicked, fill detail
' fields when an item is picked, and build queries for per-ledger tables named "L" plus the number
' from LedgerId, which they pass to dispVoucher. All of them share the form-level st, adp, ds1 and
' r and overwrite them each time, so no value carries over between handlers. The radio-button
' Click handlers set lna and lnagrp, and the later show and print handlers read those values.
' Reports are staged through printing: it empties LedgerPrint, runs the caller's insert, stamps
' the period and heading, then sets stPrint and opens RepotPRINT.
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports Microsoft.Office.Interop

Partial Public Class CommonExp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the clicked grid row into the entry fields. Cells 0 to 4 feed voucher number, date,
    ''' Dr/Cr, payee and type. The amount comes from whichever of cells 5 and 6 is not "0": for
    ''' example, cell 5 "0" and cell 6 "250" gives dAmt "250". If both are non-zero, dAmt is left
    ''' unchanged.
    ''' </summary>
    Private Sub dg1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellClick
        Try
            ' Rejects the header row (index -1) and the grid's last row, so only filled data rows
            ' are copied.
            If e.RowIndex < 0 Or e.RowIndex = dg1.RowCount - 1 Then
                MsgBox("Selection is wrong. Double click on cell")
                Exit Sub
            End If
            vno.Text = dg1.Rows(e.RowIndex).Cells(0).Value.ToString
            dDat.Text = dg1.Rows(e.RowIndex).Cells(1).Value.ToString
            drcr.Text = dg1.Rows(e.RowIndex).Cells(2).Value.ToString
            payTo.Text = dg1.Rows(e.RowIndex).Cells(3).Value.ToString
            vty.Text = dg1.Rows(e.RowIndex).Cells(4).Value.ToString
            If dg1.Rows(e.RowIndex).Cells(5).Value.ToString = "0" Then
                dAmt.Text = dg1.Rows(e.RowIndex).Cells(6).Value.ToString
            ElseIf dg1.Rows(e.RowIndex).Cells(6).Value.ToString = "0" Then
                dAmt.Text = dg1.Rows(e.RowIndex).Cells(5).Value.ToString
            End If
            ' Sets the payment-mode radio from cell 3. Any other text leaves rd11 and rd22 as they
            ' were.
            If dg1.Rows(e.RowIndex).Cells(3).Value.ToString = "Cash" Then
                rd11.Checked = True
            ElseIf dg1.Rows(e.RowIndex).Cells(3).Value.ToString = "Cheque" Then
                rd22.Checked = True
            End If
        Catch ex As Exception
            ' A cell whose Value is Nothing throws on ToString and lands here, so one bad cell
            ' aborts the whole copy partway through.
            MsgBox("Check Selection." & ex.ToString)
        Finally

        End Try

    End Sub

    Private Sub rdLoan_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdLoan.CheckedChanged

    End Sub

    ''' <summary>
    ''' Fills lna with every ledger in the 'Loan' group, taking column index 1 as the display name.
    ''' "order by 2" sorts on that same column, so the list is alphabetical.
    ''' </summary>
    Private Sub rdLoan_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdLoan.Click
        lna.Text = "<Loan A/C>"
        Try
            st = "select * from Ledger  where gName='Loan' order by 2"
            adp = New OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            lna.Items.Clear()
            For i = 0 To r - 1
                lna.Items.Add(ds1.Tables("cha").Rows(i)(1).ToString)
            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub rdInt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdInt.CheckedChanged

    End Sub

    ''' <summary>
    ''' rdLoan_Click runs after this handler and assigns its own lna text and list. Only lnagrp
    ''' keeps the value set here.
    ''' </summary>
    Private Sub rdInt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdInt.Click
        lna.Items.Clear()
        lna.Text = "Loan Interest"
        lnagrp.Text = "Indirect Expenses"
        Call rdLoan_Click(sender, e)
    End Sub

    Private Sub rdBank_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdBank.CheckedChanged

    End Sub

    ''' <summary>
    ''' Bank Charges is a single fixed ledger, so the list is cleared rather than reloaded.
    ''' </summary>
    Private Sub rdBank_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdBank.Click
        lna.Items.Clear()
        lna.Text = "Bank Charges"
        lnagrp.Text = "Indirect Expenses"
    End Sub

    Private Sub rdOD_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdOD.CheckedChanged

    End Sub

    Private Sub rdOD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdOD.Click
        lna.Items.Clear()
        lna.Text = "Bank OD Charges"
        lnagrp.Text = "Indirect Expenses"
    End Sub

    Private Sub rdTrad_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdTrad.CheckedChanged

    End Sub

    ''' <summary>
    ''' Unlike the bank and interest options, the tax options keep whatever items lna already holds
    ''' and only replace its text.
    ''' </summary>
    Private Sub rdTrad_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdTrad.Click
        lna.Text = "Trade Licence"
        lnagrp.Text = "Indirect Expenses"
    End Sub

    Private Sub rdProf_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdProf.CheckedChanged

    End Sub

    Private Sub rdProf_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdProf.Click
        lna.Text = "Professional Tax"
        lnagrp.Text = "Indirect Expenses"
    End Sub

    Private Sub rdPan_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdPan.CheckedChanged

    End Sub

    Private Sub rdPan_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdPan.Click
        lna.Text = "Panchyat Tax"
        lnagrp.Text = "Indirect Expenses"
    End Sub

   
    Private Sub Label30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label30.Click

    End Sub

    ''' <summary>
    ''' Reloads all ledgers, sorted by Lname, on every click, so ledgers created meanwhile (for
    ''' example through creaEmp) show up.
    ''' </summary>
    Private Sub Cnam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cnam.Click
        Try
            st = "select * from Ledger   order by Lname"
            adp = New OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            cnam.Items.Clear()
            For i = 0 To r - 1
                cnam.Items.Add(ds1.Tables("cha").Rows(i)(1).ToString)
            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    Private Sub Cnam_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cnam.SelectedIndexChanged
        Try
            st = "select * from Ledger where Lname=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@Lname", cnam.Text)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            If r <> 0 Then
                If rd33.Checked Then
                    payTo.Text = cnam.Text
                End If
                cadd.Text = ds1.Tables("cha").Rows(0)(6).ToString
                camt.Text = ds1.Tables("cha").Rows(0)(8).ToString
            Else
                MsgBox("Wrong Ledger.")
            End If
        Catch ex As Exception
            MsgBox("Opening Balance not set.")
        End Try
    End Sub

    Private Sub camt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles camt.TextChanged


    End Sub

    ''' <summary>
    ''' Builds the LedgerPrint table that the report reads, using the insert statement passed in ss.
    ''' </summary>
    Sub printing(ByVal ss As String)
        Try
            Dim dt As DataSet
            Dim req As RepotPRINT
            Dim le As String
            ' The commands need an open connection, unlike adapter Fill, which opens and closes it
            ' itself. The Finally block closes the connection again even if it was already open on
            ' entry.
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            le = lna.Text
            ' Deletes every LedgerPrint row first, so the report holds only rows from the insert
            ' that follows.
            st = "delete from LedgerPrint"
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()
            st = ss
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()
            ' Stamps every staged row with the same period text, built from the two date pickers.
            st = "update LedgerPrint set Period='" & dp1.Text & " To " & dp2.Text & "'"
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()
            ' Names containing "C/A", "OD" or "Cash" become a book heading with an empty Type. For
            ' example, "Bank OD Charges" contains "OD", so the heading becomes "Bank OD Charges
            ' Book". Other names get Type 'Ledger Account'. Single quotes are doubled so the name
            ' stays inside the SQL literal.
            If le.Contains("C/A") Or le.Contains("OD") Or le.Contains("Cash") Then
                st = "update LedgerPrint set HeadLedger='" & le.Replace("'", "''") & " Book',Type=''"
            Else
                st = "update LedgerPrint set HeadLedger='" & le.Replace("'", "''") & "',Type='Ledger Account'"
            End If
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()
            dt = New DataSet
            ' Type and stPrint are assigned before RepotPRINT is created and shown, so they
            ' already hold this run's values when the report form opens.
            Type = "Salary"
            st = "select * from LedgerPrint order by cdate(vDate)"
            stPrint = st
            req = New RepotPRINT
            req.Show()
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    Private Sub print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles print.Click
        ' Stages all BonusSalaryItem rows whose date falls in the picker range. Columns are
        ' remapped to fit LedgerPrint: forMonth goes into DrCr, PayFor into Lname, EName and
        ' Address joined by "*" into vType, and Amount into Debit. cdate makes Access compare the
        ' dates as dates, not as text.
        st = "insert into LedgerPrint(vNo,vDate,DrCr,Lname,vType,Debit,Remark) SELECT vNo,VDate,forMonth,PayFor,EName&'*'&Address,Amount,Descrip from BonusSalaryItem where cdate(vDate) between cdate('" & dp1.Text & "') and cdate('" & dp2.Text & "')  order by cdate(vDate)"
        Call printing(st)
    End Sub

    Private Sub printTy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printTy.Click
        Dim ss As String = ""
        ' If no radio is checked, ss stays empty and the filter PayFor='' matches only rows with
        ' an empty PayFor.
        If rdSal.Checked Then
            ss = "Salary"
        ElseIf rdWas.Checked Then
            ss = "Wages"
        ElseIf rdBon.Checked Then
            ss = "Bonus"
        ElseIf rdAdv.Checked Then
            ss = "Advance"
        End If
        st = "insert into LedgerPrint(vNo,vDate,DrCr,Lname,vType,Debit,Remark) SELECT vNo,VDate,forMonth,PayFor,EName&'*'&Address,Amount,Descrip from BonusSalaryItem where PayFor='" & ss & "' and cdate(vDate) between cdate('" & dp1.Text & "') and cdate('" & dp2.Text & "')  order by cdate(vDate)"
        Call printing(st)
    End Sub

    Private Sub printMon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printMon.Click
        ' A month is required; otherwise the filter would select only rows whose forMonth is
        ' empty.
        If cMon.Text = "" Then MsgBox("Month Not Selected.") : Exit Sub
        st = "insert into LedgerPrint(vNo,vDate,DrCr,Lname,vType,Debit,Remark) SELECT vNo,VDate,forMonth,PayFor,EName&'*'&Address,Amount,Descrip from BonusSalaryItem where forMonth='" & cMon.Text.Replace("'", "''") & "' and cdate(vDate) between cdate('" & dp1.Text & "') and cdate('" & dp2.Text & "')  order by cdate(vDate)"
        Call printing(st)
    End Sub

    Private Sub printInd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printInd.Click
        If cnam.Text = "" Then MsgBox("Name Not Selected.") : Exit Sub
        ' Filters by employee name taken from cnam, doubling quotes so names such as O'Neil stay
        ' inside the literal.
        st = "insert into LedgerPrint(vNo,vDate,DrCr,Lname,vType,Debit,Remark) SELECT vNo,VDate,forMonth,PayFor,EName&'*'&Address,Amount,Descrip from BonusSalaryItem where EName='" & cnam.Text.Replace("'", "''") & "' and cdate(vDate) between cdate('" & dp1.Text & "') and cdate('" & dp2.Text & "')  order by cdate(vDate)"
        Call printing(st)
    End Sub

    ''' <summary>
    ''' Opens a blank ledger form prefilled with the current payee as a Sundry Creditors liability.
    ''' The updat button is hidden on it.
    ''' </summary>
    Private Sub creaSunCr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles creaSunCr.Click
        Dim req As LedgerEntry
        req = New LedgerEntry
        req.rLi.Checked = True
        req.leg.Text = payTo.Text
        req.grp.Text = "Sundry Creditors"
        req.updat.Visible = False
        req.Show()
    End Sub

    ''' <summary>
    ''' Lists only Fixed Assets ledgers, since repair entries are recorded against assets.
    ''' </summary>
    Private Sub ReNa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReNa.Click
        Try
            st = "select * from Ledger  where gName in('Fixed Assets') order by 2"
            adp = New OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            ReNa.Items.Clear()
            For i = 0 To r - 1
                ReNa.Items.Add(ds1.Tables("cha").Rows(i)(1).ToString)
            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Shows the note (column 2) and repairer (column 3) from the first RepairItem row for the
    ''' chosen asset. The catch message is shared with the ledger lookups and does not reflect the
    ''' actual cause.
    ''' </summary>
    Private Sub ReNa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReNa.SelectedIndexChanged
        Try
            st = "select * from RepairItem where AssetName=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@AssetName", ReNa.Text)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            If r <> 0 Then
                ReNote.Text = ds1.Tables("cha").Rows(0)(2).ToString
                ReBy.Text = ds1.Tables("cha").Rows(0)(3).ToString
            Else
                MsgBox("Entry Not Present.")
            End If
        Catch ex As Exception
            MsgBox("Opening Balance not set.")
        End Try
    End Sub

    Private Sub asNam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles asNam.Click
        Try
            st = "select * from Ledger  where gName in('Fixed Assets') order by 2"
            adp = New OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            asNam.Items.Clear()
            For i = 0 To r - 1
                asNam.Items.Add(ds1.Tables("cha").Rows(i)(1).ToString)
            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the asset's column 8 value into curVal. If no row matches, curVal keeps its previous
    ''' value. Clearing dVal raises dVal_TextChanged whenever dVal held text, which resets dAmt and
    ''' afterVal.
    ''' </summary>
    Private Sub asNam_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles asNam.SelectedIndexChanged
        Try
            st = "select * from Ledger where Lname=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@Lname", asNam.Text)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            If r <> 0 Then
                curVal.Text = ds1.Tables("cha").Rows(0)(8).ToString
            End If
            dVal.Text = ""
        Catch ex As Exception
            MsgBox("Opening Balance not set.")
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the depreciation amount into dAmt and computes the value left. Val reads the leading
    ''' number and gives 0 for text, and an empty curVal counts as 0. For example, curVal "5000" and
    ''' dVal "750" give afterVal 4250. Errors are ignored, so typing never interrupts the user.
    ''' </summary>
    Private Sub dVal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dVal.TextChanged
        Try
            dAmt.Text = dVal.Text
            afterVal.Text = Val(IIf(curVal.Text = "", 0, curVal.Text)) - Val(dVal.Text)
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Opens a new asset ledger form named after the chosen asset, with its current value as the
    ''' opening debit.
    ''' </summary>
    Private Sub creaDepre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles creaDepre.Click
        Dim req As LedgerEntry
        req = New LedgerEntry
        req.rAs.Checked = True
        req.leg.Text = asNam.Text
        req.grp.Text = "Fixed Assets"
        req.opDr.Text = curVal.Text
        req.Show()
    End Sub

    ''' <summary>
    ''' Opens a liability ledger under Staff for the name in cnam, carrying over the address loaded
    ''' by Cnam_SelectedIndexChanged.
    ''' </summary>
    Private Sub creaEmp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles creaEmp.Click
        Dim req As LedgerEntry
        req = New LedgerEntry
        req.rLi.Checked = True
        req.leg.Text = cnam.Text
        req.grp.Text = "Staff"
        req.ladd.Text = cadd.Text
        req.Show()
    End Sub

    Private Sub printDepre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printDepre.Click
        Try

        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Runs the query held in st and binds dg1 to table "cha", showing the row count in co.
    ''' DataMember must be set after Fill so the grid can find that table in the DataSet.
    ''' </summary>
    Sub showGrid(ByVal ss As String)
        Try
            adp = New OleDbDataAdapter(st, cn)
            Dim ds As DataSet
            ds = New DataSet
            dg1.DataSource = ds
            r = adp.Fill(ds, "cha")
            co.Text = r
            dg1.DataSource = ds
            dg1.DataMember = "cha"
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Turns the ledger name in lna into its number: for example, 12 selects table L12. Each
    ''' voucher row is joined to its fuel item lines through vno.
    ''' </summary>
    Private Sub showFual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles showFual.Click
        Dim co As Integer
        co = LedgerId(lna.Text)
        st = "SELECT mm.*,ii.FualItem,ii.Quantity,ii.UsedFor from L" & co & " mm, FualItem ii where mm.vno=ii.vno   order by cdate(vDate)"
        Call dispVoucher(st)
    End Sub

    Private Sub showDepre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles showDepre.Click
        Dim co As Integer
        co = LedgerId(lna.Text)
        ' The same per-ledger join as the fuel view, but against DepreItem, adding the asset's
        ' values before and after depreciation.
        st = "SELECT mm.*,ii.AssetName,ii.CurrValue,ii.DepreValue,ii.ValueAfter,ii.Notes from L" & co & " mm, DepreItem ii where mm.vno=ii.vno   order by cdate(vDate)"
        Call dispVoucher(st)
    End Sub

    Private Sub showSalary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles showSalary.Click
        Dim co As Integer
        co = LedgerId(lna.Text)
        ' Here vDate is qualified with mm, so the sort uses the ledger table's date column.
        st = "SELECT mm.*,ii.forMonth,ii.PayFor,ii.EName,ii.Address,ii.Amount,ii.Descrip from L" & co & " mm, BonusSalaryItem ii where mm.vno=ii.vno   order by cdate(mm.vDate)"
        Call dispVoucher(st)
    End Sub

    Private Sub showRepair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles showRepair.Click
        Dim co As Integer = 0
        ' When both the insurance and pollution options are hidden, lna is used directly.
        ' Otherwise one of them must be checked. Both branches read lna, which rdIns_Click and
        ' rdPol_Click set to the matching expense ledger.
        If rdIns.Visible = False And rdPol.Visible = False Then
            co = LedgerId(lna.Text)
            st = "SELECT mm.*,ii.AssetName,ii.RepairNote,ii.RepairBy from L" & co & " mm, RepairItem ii where mm.vno=ii.vno   order by cdate(vDate)"
            Call dispVoucher(st)
        Else
            If rdIns.Checked Then
                co = LedgerId(lna.Text)
            ElseIf rdPol.Checked Then
                co = LedgerId(lna.Text)
            Else
                MsgBox("Insurance or Pollution Not Selected.")
                Exit Sub
            End If
            st = "SELECT mm.*,ii.AssetName,ii.RepairNote,ii.RepairBy from L" & co & " mm, RepairItem ii where mm.vno=ii.vno   order by cdate(vDate)"
            Call dispVoucher(st)
        End If
    End Sub

    Private Sub showTax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles showTax.Click
        Dim co As Integer
        Dim le As String = ""
        ' Uses the checked radio button's own caption as the ledger name, not lna. With no option
        ' checked, nothing is queried.
        If rdTrad.Checked Then
            le = rdTrad.Text
        ElseIf rdProf.Checked Then
            le = rdProf.Text
        ElseIf rdPan.Checked Then
            le = rdPan.Text
        Else
            MsgBox("No Option is Chosen.")
            Exit Sub
        End If
        co = LedgerId(le)
        st = "select * from L" & co & " order by cdate(VDate),VNo"
        Call dispVoucher(st)
    End Sub

    Private Sub showLoan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles showLoan.Click
        Dim co As Integer
        Dim le As String = ""
        ' The loan option is refused here. The interest and bank options use their radio captions
        ' as ledger names, and any other state, including rdOD, gets the "No Option" message.
        If rdLoan.Checked Then
            MsgBox("Not Applicable for this Ledger.") : Exit Sub
        ElseIf rdInt.Checked Then
            le = rdInt.Text
        ElseIf rdBank.Checked Then
            le = rdBank.Text
        Else
            MsgBox("No Option is Chosen.")
            Exit Sub
        End If
        co = LedgerId(le)
        st = "select * from L" & co & " order by cdate(VDate),VNo"
        Call dispVoucher(st)
    End Sub

    Private Sub comShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comShow.Click
        ' Shows every commonItem entry filed under the ledger in lna, sorted by date and then
        ' voucher number.
        st = "select * from commonItem where UnderLedger='" & lna.Text.Replace("'", "''") & "' order by cdate(VDate),VNo"
        Call dispVoucher(st)
    End Sub

    Private Sub comSingle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comSingle.Click
        ' A recipient name is required; otherwise the RecName filter would match only empty names.
        If comNa.Text = "" Then MsgBox("Name Not Selected.") : Exit Sub
        st = "select * from commonItem where UnderLedger='" & lna.Text.Replace("'", "''") & "' and RecName='" & comNa.Text.Replace("'", "''") & "' order by cdate(VDate),VNo"
        Call dispVoucher(st)
    End Sub

    Private Sub comNa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comNa.Click
        Try
            ' Loads each distinct recipient recorded under the current lna ledger, read from
            ' column 0 since only RecName is selected.
            st = "select distinct RecName  from commonItem where UnderLedger=? order by 1"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@UnderLedger", lna.Text)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            comNa.Items.Clear()
            For i = 0 To r - 1
                comNa.Items.Add(ds1.Tables("cha").Rows(i)(0).ToString)
            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    Private Sub comNa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comNa.SelectedIndexChanged
        Try
            ' This lookup filters on RecName only, across all ledgers. Rows are sorted by date, so
            ' row r-1 is the latest entry, and its columns 4, 5 and 6 prefill address, amount and
            ' note. When there is no match the fields are reset, and the assignment of 0 shows
            ' "0".
            st = "select *  from commonItem where RecName=? order by cdate(vDate)"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@RecName", comNa.Text)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            If r <> 0 Then
                comAdd.Text = ds1.Tables("cha").Rows(r - 1)(4).ToString
                comAmt.Text = ds1.Tables("cha").Rows(r - 1)(5).ToString
                comNote.Text = ds1.Tables("cha").Rows(r - 1)(6).ToString
            Else
                comAdd.Text = ""
                comAmt.Text = 0
                comNote.Text = ""
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub comAmt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comAmt.TextChanged


    End Sub

    Private Sub rdIns_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdIns.CheckedChanged

    End Sub

    ''' <summary>
    ''' Choosing insurance points lna at the insurance ledger for showRepair and uses the same text
    ''' as the repair note.
    ''' </summary>
    Private Sub rdIns_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdIns.Click
        lna.Text = "Insurance Expenses"
        ReNote.Text = "Insurance Expenses"
    End Sub

    Private Sub rdPol_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdPol.CheckedChanged

    End Sub

    ''' <summary>
    ''' Choosing pollution points lna at the pollution ledger for showRepair and uses the same text
    ''' as the repair note.
    ''' </summary>
    Private Sub rdPol_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdPol.Click
        lna.Text = "Pollution Expenses"
        ReNote.Text = "Pollution Expenses"
    End Sub

End Class
