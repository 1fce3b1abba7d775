' Builds a ledger balance summary for one account group. It empties the LedgerPrint work table,
' then for each ledger in the chosen group it totals debits and credits from that ledger's own
' L<id> table, adds them to the stored opening figures, and writes one summary row before binding
' LedgerPrint to the grid. The other handlers set a voucher's type across every table named in
' tables, and refill the voucher-number list when the date changes. LedgerPrint ties a Crystal
' report class to its embedded report file, and CachedLedgerPrint creates fresh LedgerPrint
' instances for cached use. All handlers share the form fields cn, cmd, adp, st and r, and each
' one overwrites them.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class LedgerEntry
    Inherits System.Windows.Forms.Form

    Public WithEvents vty As System.Windows.Forms.ComboBox

    Private Sub grpBal_Click(sender As Object, e As EventArgs) Handles grpBal.Click
        Try
            ' An empty group stops here, before any table is touched; the Finally block still
            ' closes the connection.
            If grp.Text = "" Then
                MsgBox("Select Group  Name.")
                Exit Sub
            End If
            If cn.State = ConnectionState.Closed Then cn.Open()
            ' LedgerPrint is cleared first because the final select reads the whole table, so rows
            ' from an earlier group would otherwise appear too.
            st = "delete from LedgerPrint"
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()
            st = "select * from Ledger where gName=? order by LName"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", grp.Text)
            Dim ds301, ds302 As DataSet
            ds301 = New DataSet
            Dim i As Integer
            ' Fill returns the row count, which bounds the loop; columns are read by position (1
            ' name, 2 group, 3 type), so the Ledger column order matters.
            Dim c As Integer = adp.Fill(ds301, "cha")
            Dim lname, typ, vtyp As String
            Dim lid As Integer
            Dim lcd, lbal As Double
            Dim vdat As String
            For i = 0 To c - 1
                lname = ds301.Tables("cha").Rows(i).Item(1).ToString
                vtyp = ds301.Tables("cha").Rows(i).Item(2).ToString
                typ = ds301.Tables("cha").Rows(i).Item(3).ToString
                ' A zero id means LedgerId found no usable ledger, and the row is skipped.
                lid = LedgerId(lname)
                If lid = 0 Then
                    GoTo nextgrp
                End If
                ds302 = New DataSet
                lcd = 0
                lbal = 0
                vdat = ""
                st = "select * from Ledger where LName=?"
                adp = New OleDbDataAdapter(st, cn)
                adp.SelectCommand.Parameters.AddWithValue("?", lname)
                Dim ds7 As New DataSet
                r = adp.Fill(ds7, "cha")
                If r <> 0 Then
                    ' Columns 7, 8 and 9 of the ledger row become OpenDate, OpenDebit and
                    ' OpenCredit in the insert. Assigning their text to Double relies on implicit
                    ' conversion, so non-numeric text throws to the outer Catch and ends the whole
                    ' run.
                    vdat = ds7.Tables("cha").Rows(0).Item(7).ToString
                    lcd = ds7.Tables("cha").Rows(0).Item(8).ToString
                    lbal = ds7.Tables("cha").Rows(0).Item(9).ToString
                Else
                    GoTo nextgrp
                End If
                Dim dr, cr As Double
                dr = 0
                cr = 0
                ds302 = New DataSet
                Try
                    ' Each ledger keeps its entries in a table named from its id, e.g. id 12 reads
                    ' table L12.
                    st = "SELECT * from L" & lid
                    adp = New OleDbDataAdapter(st, cn)
                    r = adp.Fill(ds302, "INV")
                    ' A ledger with no entries gets no summary row, even if it has opening
                    ' figures.
                    If r = 0 Then
                        GoTo nextgrp
                    End If
                    Dim si As Int32
                    For si = 0 To r - 1
                        ' Columns 5 and 6 are debit and credit; Val turns empty or non-numeric
                        ' text into 0 instead of failing.
                        dr = dr + Val(ds302.Tables("INV").Rows(si).Item(5).ToString)
                        cr = cr + Val(ds302.Tables("INV").Rows(si).Item(6).ToString)
                    Next
                Catch ex As Exception
                    GoTo nextgrp
                End Try
                st = "insert into LedgerPrint(Lname,vType,Type,OpenDate,OpenDebit,OpenCredit,Debit,Credit,CloseDebit,CloseCredit,vNo) values(?,?,?,?,?,?,?,?,?,?,?)"
                cmd = New OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("?", lname)
                cmd.Parameters.AddWithValue("?", vtyp)
                cmd.Parameters.AddWithValue("?", typ)
                cmd.Parameters.AddWithValue("?", vdat)
                cmd.Parameters.AddWithValue("?", lcd)
                cmd.Parameters.AddWithValue("?", lbal)
                cmd.Parameters.AddWithValue("?", dr)
                cmd.Parameters.AddWithValue("?", cr)
                ' Closing figures are opening plus period totals: opening debit 100 with debits 50
                ' gives CloseDebit 150, and opening credit 20 with credits 30 gives CloseCredit
                ' 50.
                cmd.Parameters.AddWithValue("?", lcd + dr)
                cmd.Parameters.AddWithValue("?", lbal + cr)
                ' vNo stores the ledger's position in the group list, so skipped ledgers leave
                ' gaps in the numbering.
                cmd.Parameters.AddWithValue("?", i + 1)
                cmd.ExecuteNonQuery()
' The label sits at the end of the loop body, so each GoTo works as "continue with the next
' ledger".
nextgrp:
            Next
            ds1 = New DataSet
            ' Balance is worked out in SQL from the closing columns; with the example above it is
            ' 150 - 50 = 100.
            st = "select Lname as Ledger,vType as GroupName,Type,OpenDate,OpenDebit,OpenCredit,Debit,Credit,CloseDebit,CloseCredit,(CloseDebit-CloseCredit) as Balance  from LedgerPrint order by Lname"
            dg1.DataSource = ds1
            adp = New OleDbDataAdapter(st, cn)
            r = adp.Fill(ds1, "INV")
            ' The number of summary rows is shown in co.
            co.Text = r
            dg1.DataSource = ds1
            ' DataMember must name the table that Fill created, or the grid has nothing to show.
            dg1.DataMember = "INV"
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        ' Answering No leaves the data unchanged before any connection is opened.
        If MessageBox.Show("Confirm Update The Entry?", "Update", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        Try
            If cn.State = ConnectionState.Closed Then cn.Open()
            ' Exit Sub inside the Try still runs Finally, so the connection opened above is
            ' closed.
            If vty.Text = "" Then
                MsgBox("'Voucher Type' is empty.")
                Exit Sub
            End If
            For i As Integer = 0 To tables.Length - 1
                ' Errors for a single table are ignored, so tables without vType or VNo do not
                ' stop the loop. The success message appears however many tables were actually
                ' changed.
                Try
                    st = "Update " & tables(i) & " set vType=? where VNo=?"
                    cmd = New OleDbCommand(st, cn)
                    cmd.Parameters.AddWithValue("?", vty.Text)
                    cmd.Parameters.AddWithValue("?", vno.Text)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception

                End Try
            Next
            MsgBox("'Voucher Type' Updated Successfully.")
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub
    Private Sub vdat_ValueChanged(sender As Object, e As EventArgs) Handles vdat.ValueChanged
        Try
            Dim str As String
            ' The date is matched as the picker's text, so stored dates must use the same text
            ' format to match.
            str = "select vNo from Voucher where vDate=?"
            adp = New OleDbDataAdapter(str, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", vdat.Text)
            Dim ds5 As New DataSet
            r = adp.Fill(ds5, "cha")
            ' The list is cleared only after Fill succeeds, so a failed query leaves the previous
            ' numbers in place.
            vno.Items.Clear()
            For i As Integer = 0 To r - 1
                vno.Items.Add(ds5.Tables("cha").Rows(i).Item(0).ToString)
            Next
        Catch ex As Exception
            MsgBox("Not Created." & ex.ToString)
        End Try
    End Sub
End Class
Public Class LedgerPrint
    Inherits ReportClass

    ''' <summary>
    ''' The setters of this property and the next two ignore their value, so the report always
    ''' resolves to the same embedded resource.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "LedgerPrint.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "BrivoLio.LedgerPrint.rpt"
        End Get
        Set(ByVal value As String)
            'do nothing
        End Set
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Section1 to Section5 give direct access to report sections 0 to 4 in definition
            ' order.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property


    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property


    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property


    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property


    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

End Class

<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedLedgerPrint
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The report is marked cacheable, and the setter cannot change this.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            'Do nothing
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            ' Each cached report keeps its own database logon rather than sharing one.
            Return False
        End Get
        Set(ByVal value As Boolean)
            'Do nothing
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' The library's default cache timeout is used, and the setter ignores any other value.
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As System.TimeSpan)
            'Do nothing
        End Set
    End Property

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' Each call builds a new LedgerPrint and passes on this component's Site, so the report
        ' sees the same designer or host context.
        Dim rpt As LedgerPrint = New LedgerPrint
        rpt.Site = Me.Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' Always returns Nothing, so no request-specific cache key is supplied.
        Dim key As String = Nothing
        Return key
    End Function

End Class
