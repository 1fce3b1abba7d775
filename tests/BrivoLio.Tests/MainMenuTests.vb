Imports System.Reflection

''' <summary>The main window behind the expiry check: MainMenu is created, never shown, and its buttons clicked.</summary>
Public Class MainMenuTests
    ''' <summary>
    ''' xUnit builds a new instance of the class for every Fact, so FreshDb runs before each test
    ''' here and again in the other test classes' constructors.
    ''' </summary>
    Public Sub New()
        FreshDb()
    End Sub

    ''' <summary>Clicks every button and menu item but Exit, and gives the forms each one opened, by the item's name.</summary>
    Private Shared Function ClickAll(ByVal menu As MainMenu, ByVal boxes As MsgBoxes) As Dictionary(Of String, List(Of Form))
        ' Keyed by each clicked item's Name. Each value holds the forms that appeared during that
        ' click, so one item can map to several forms.
        Dim opened As New Dictionary(Of String, List(Of Form))
        Dim items As New List(Of ComponentModel.Component)
        ' The lambda calls itself through the variable it is assigned to, which works because walk
        ' is declared before the lambda ever runs. The recursion reaches buttons nested in panels
        ' and group boxes, not just those on the form itself.
        Dim walk As Action(Of Control.ControlCollection) = Sub(cs)
                                                             For Each c As Control In cs
                                                                 If TypeOf c Is Button Then items.Add(c)
                                                                 walk(c.Controls)
                                                             Next
                                                         End Sub
        ' Buttons are collected before menu items, so all buttons are clicked first, in
        ' control-tree order.
        walk(menu.Controls)
        Dim menus As Action(Of ToolStripItemCollection) = Sub(ms)
                                                              ' OfType skips separators and other non-menu
                                                              ' ToolStripItems. Recursing into DropDownItems
                                                              ' reaches submenus at any depth.
                                                              For Each m In ms.OfType(Of ToolStripMenuItem)()
                                                                  items.Add(m)
                                                                  menus(m.DropDownItems)
                                                              Next
                                                          End Sub
        menus(menu.MenuStrip1.Items)
        ' Modal forms (SetOpening, backup) are closed as soon as they show.
        Dim closer As New Timer With {.Interval = 50}
        Dim modals As New List(Of Form)
        AddHandler closer.Tick, Sub()
                                    ' Forms whose type is named MessageBoxForm are left alone here
                                    ' and also dropped from the results. ToList copies the matches
                                    ' first because closing a form changes Application.OpenForms
                                    ' during the loop.
                                    For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso x.GetType().Name <> "MessageBoxForm").ToList()
                                        modals.Add(f)
                                        f.Close()
                                    Next
                                End Sub
        closer.Start()
        ' Items whose Name starts with EXIT (case-sensitive) are never clicked. Name is read
        ' late-bound through Object because Control and ToolStripItem both have Name but share no
        ' base type that declares it.
        For Each item In items.Where(Function(x) Not CType(x, Object).Name.StartsWith("EXIT"))
            ' The snapshot taken before the click lets Except pick out only the forms this click
            ' opened.
            Dim before = Application.OpenForms.Cast(Of Form).ToList()
            If TypeOf item Is Button Then
                ' Button.PerformClick does nothing on a button that cannot be selected, and
                ' buttons on a menu that was never shown are not visible. Calling the protected
                ' OnClick by reflection raises Click anyway.
                GetType(Button).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(item, {EventArgs.Empty})
            Else
                CType(item, ToolStripMenuItem).PerformClick()
            End If
            ' Lets pending window messages run, so newly shown forms and timer ticks settle before
            ' the open forms are read.
            Application.DoEvents()
            Dim name As String = CType(item, Object).Name
            ' New modeless forms plus the modals the timer closed during this click. Clearing
            ' modals afterwards keeps them from being credited to the next item.
            opened(name) = Application.OpenForms.Cast(Of Form).Except(before).Where(Function(x) x.GetType().Name <> "MessageBoxForm").Concat(modals).ToList()
            modals.Clear()
        Next
        ' Disposing the timer stops it, so it closes no dialogs after the clicking ends.
        closer.Dispose()
        Return opened
    End Function

    <Fact>
    Public Sub EveryButtonAndMenuItemOpensItsFormWithItsPresets()
        Using boxes As New MsgBoxes
            Dim opened = ClickAll(New MainMenu, boxes)
            ' Space-separated pairs of item name and the type name of the one form it must open.
            ' Several items share a form type, such as BankDeposit for Button35, Button43 and
            ' Button64.
            Dim expected = "Button2=stock Button4=Purchase Button18=CashReceive Button20=BagHandle Button21=LoanEntry Button31=CashReceive " &
                "Button35=BankDeposit Button40=riceBill Button41=BankAccHandle Button42=CashWithdrawl Button43=BankDeposit Button44=SetOpening " &
                "Button45=PurchaseRice Button53=GatePassToday Button56=SaleOthers Button58=BankToBankTranfer Button64=BankDeposit Button65=TransferQ " &
                "VoucherToolStripMenuItem=LedgerEntry AdviceListEntryOrEditToolStripMenuItem=LedgerEntry ArrivalReportToolStripMenuItem=PLdisplay " &
                "DeliveryOrderHandleToolStripMenuItem=BSdisplay AdviseListToolStripMenuItem=CashBook BankBookToolStripMenuItem=BankBook " &
                "DayBookToolStripMenuItem=DayBook CashToolStripMenuItem=DailySheetCash BankToolStripMenuItem=DailySheetBank " &
                "SaleJournalToolStripMenuItem=SaleOthers RiceOthersToolStripMenuItem=PurchaseRice SupportToolStripMenuItem=Developer " &
                "DataBackupToolStripMenuItem=backup"
            ' Both sides are built as "name=types" so a failure names the item. An item that
            ' opened two forms shows as "A,B" and fails, and a name that was never clicked throws
            ' from the dictionary lookup.
            For Each pair In expected.Split(" "c).Select(Function(x) x.Split("="c))
                Assert.Equal(pair(0) & "=" & pair(1), pair(0) & "=" & String.Join(",", opened(pair(0)).Select(Function(f) f.GetType().Name)))
            Next
            ' The expense buttons: each opens CommonExp, and a ledger it presets is one the database has.
            Dim expenses = opened.Where(Function(kv) kv.Value.Count = 1 AndAlso TypeOf kv.Value(0) Is CommonExp).ToList()
            Assert.Equal(40, expenses.Count)
            For Each kv In expenses
                Dim com As CommonExp = kv.Value(0)
                ' A preset ledger passes when lna is empty, starts with "<", or resolves to a
                ' nonzero id through the form's own LedgerId.
                Assert.True(com.lna.Text = "" Or com.lna.Text.StartsWith("<") Or com.LedgerId(com.lna.Text) <> 0, kv.Key & ": " & com.lna.Text)
            Next
            Assert.True(CType(opened("Button1")(0), CommonExp).salary.Visible)
            Assert.True(CType(opened("Button30")(0), CommonExp).loan.Visible)
            ' Two buttons open the same BankDeposit form with different presets. Button43 checks
            ' rd22 and hides rd11, while Button64 hides both rd22 and PanelBankFrom.
            Dim neft As BankDeposit = opened("Button43")(0), cash As BankDeposit = opened("Button64")(0)
            Assert.True(neft.rd22.Checked And Not neft.rd11.Visible And Not cash.rd22.Visible And Not cash.PanelBankFrom.Visible)
            ' Opened from the menu, the sale and purchase forms hide their cash/bank choice and
            ' bank panels.
            Dim sale As SaleOthers = opened("SaleJournalToolStripMenuItem")(0), purchase As PurchaseRice = opened("RiceOthersToolStripMenuItem")(0)
            Assert.False(sale.rd11.Visible Or sale.rd22.Visible Or sale.PanelBankto.Visible Or sale.PanelBnk.Visible)
            Assert.False(purchase.rd11.Visible Or purchase.rd22.Visible Or purchase.PanelBankto.Visible)
            ' The outside programs start from the stand-ins on PATH.
            Assert.DoesNotContain("File Not Found.", boxes.Texts)
        End Using
    End Sub

    <Fact>
    Public Sub LoginAcceptsTheUserAndRefusesAWrongPasswordAndRefreshResetsUseStatus()
        Dim menu As New MainMenu
        Using boxes As New MsgBoxes
            Dim l As New login
            ' The main menu is the login's owner. The later check on menu.use shows the login
            ' writes the current user back into that menu.
            l.Show(menu)
            l.uname.Text = "admin"
            l.pass.Text = "wrong"
            ' A wrong password yields exactly one message and leaves the login open.
            Click(l, "ok")
            Assert.Equal({"Wrong User Name or Password."}, boxes.Texts)
            Assert.True(l.Visible)
            l.pass.Text = "admin"
            Click(l, "ok")
            Assert.False(l.Visible)
            Assert.Equal("Current User : admin", menu.use.Text)
            ' A successful login sets useStatus to "y" for that user, and the menu's Refresh item
            ' sets it back to "n".
            Assert.Equal("y", Scalar("select useStatus from PASSWORD where UserName='admin'"))
            menu.RefreshToolStripMenuItem.PerformClick()
            Assert.Equal("n", Scalar("select useStatus from PASSWORD where UserName='admin'"))
        End Using
    End Sub

    <Fact>
    Public Sub BackupWritesACopyThatOpensAsADatabase()
        ' Any earlier copy is removed so the read below sees this run's backup. File.Delete does
        ' not throw when the file is absent.
        IO.File.Delete("copy.mdb")
        Using boxes As New MsgBoxes
            Dim b = Open(Of backup)()
            b.fname.Text = "copy.mdb"
            Click(b, "bak")
            ' The backup's messages mention the target file name.
            Assert.Contains("copy.mdb", boxes.All)
        End Using
        ' The connection and adapter are created by reflection from the runtime type of Module1.cn
        ' and from a type looked up by name in the application's assembly. Fill is then called
        ' late-bound.
        Dim copy As Object = Activator.CreateInstance(Module1.cn.GetType(), "Data Source=copy.mdb")
        Dim a As Object = Activator.CreateInstance(GetType(Module1).Assembly.GetType("System.Data.OleDb.OleDbDataAdapter"), "select LName from Ledger where IDno=1", copy)
        Dim ds As New DataSet
        a.Fill(ds, "t")
        ' Ledger 1 is Cash, so reading it back proves the copy opens and holds the ledger table.
        Assert.Equal("Cash", ds.Tables("t").Rows(0)(0))
    End Sub
End Class
