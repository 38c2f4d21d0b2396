Option Explicit On

Imports System.Reflection
Imports System.Windows.Forms
Imports ValtatiaQuote
Imports Infragistics.Win.UltraWinExplorerBar

''' <summary>
''' Works the program's pages and dialogs as a user would: a modal dialog or message box is handled
''' by an action that runs once the dialog's own loop shows it.
''' </summary>
Friend Module JobDriver

    ''' <summary>
    ''' Runs an action against the next visible open form of type T. A WinForms timer polls every 20
    ''' ms, and ShowDialog's modal loop still dispatches those ticks, so the action runs inside the
    ''' dialog's own loop while the code that opened it stays blocked. It must therefore be called
    ''' before the click that opens the dialog. The optional match narrows the search when several
    ''' open forms share the type.
    ''' </summary>
    Friend Sub WhenShown(Of T As Form)(action As Action(Of T), Optional match As Func(Of T, Boolean) = Nothing)
        Dim tmr As New Timer With {.Interval = 20}
        AddHandler tmr.Tick, Sub()
                                 ' Only visible forms count, so a dialog that has been created but
                                 ' not yet shown is skipped until a later tick.
                                 Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible AndAlso (match Is Nothing OrElse match(x)))
                                 If f Is Nothing Then Return
                                 ' The timer is disposed before the action runs. A later tick, for
                                 ' example one raised inside a nested dialog the action opens,
                                 ' cannot then find this form again and run the action twice.
                                 tmr.Dispose()
                                 Try
                                     action(f)
                                 Catch
                                     ' Closing the form ends its modal loop, so the test is not
                                     ' left waiting on a dialog nobody will answer. The exception
                                     ' is then rethrown from the tick handler.
                                     f.Close()
                                     Throw
                                 End Try
                             End Sub
        ' The handler is attached before the timer starts, so no tick can fire without it.
        tmr.Start()
    End Sub

    ''' <summary>Answers the next message box and keeps its text.</summary>
    Friend Sub AnswerMessage(texts As List(Of String), Optional answer As DialogResult = DialogResult.OK)
        ' Looks up a non-public field of a non-public form type nested in MessageBox. The message
        ' box is then recognised among the open forms by that exact type, and its text is read
        ' from the field.
        Dim field = GetType(MessageBox).GetNestedType("MessageBoxForm", BindingFlags.NonPublic).GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' Setting DialogResult on a form shown modally ends its ShowDialog with that result. The
        ' exact-type match leaves every other open Form alone.
        WhenShown(Of Form)(Sub(f)
                               texts.Add(CStr(field.GetValue(f)))
                               f.DialogResult = answer
                           End Sub, Function(f) f.GetType() Is field.DeclaringType)
    End Sub

    ''' <summary>
    ''' Selects the group, then clicks the last child Button whose caption equals the item. Last
    ''' throws InvalidOperationException when no button matches, which fails the test at the click
    ''' rather than later.
    ''' </summary>
    Friend Sub Click(bar As UltraExplorerBar, group As String, item As String)
        bar.Groups(group).Selected = True
        bar.Controls.OfType(Of Button)().Last(Function(b) b.Text = item).PerformClick()
    End Sub

    ''' <summary>
    ''' Gives the first 8 hex characters of a new GUID. Tests put this into every code and name they
    ''' create, so their searches cannot match rows left by other tests or earlier runs.
    ''' </summary>
    Friend Function Tag() As String
        Return Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function

    ''' <summary>A new supplier company; returns its CompanyID.</summary>
    Friend Function NewCompany(strName As String, strType As String) As Integer
        ' Creates the company type only when it is missing. The type is then read again, because
        ' its ID is taken from the first column of the first row whether it was just made or
        ' already stored.
        If clsDatabaseFunctions.CompanyTypeGetDataset(strType, True).Tables(0).Rows.Count = 0 Then clsDatabaseFunctions.CompanyTypeInsert(strType, True)
        Dim intType As Integer = clsDatabaseFunctions.CompanyTypeGetDataset(strType, True).Tables(0).Rows(0).Item(0)
        ' The name is used as both code and name, and the new company is read back by it, so its
        ' ID comes from the first matching row.
        clsDatabaseFunctions.CompanyInsert(strName, strName, "", True, "", intType, "")
        Return clsDatabaseFunctions.CompanyGetDataset(strName, strName, strType, True, True).Tables(0).Rows(0).Item(0)
    End Function

End Module

''' <summary>The item catalogue jobs through frmItemView, frmItemSelect and their dialogs.</summary>
Public Class ItemJobTests

    ''' <summary>
    ''' Inserts an item priced 10 and returns its ItemID, read back by code. The first row is taken,
    ''' so each code must be unique, which the tagged codes give.
    ''' </summary>
    Private Shared Function NewItem(strCode As String, strDescription As String, intSupplier As Integer) As Integer
        clsDatabaseFunctions.ItemInsert(strCode, 10D, strDescription, 0, "", 0, intSupplier, True, True)
        Return clsDatabaseFunctions.ItemGetDatasetByItemCode(strCode).Tables(0).Rows(0).Item("ItemID")
    End Function

    ''' <summary>
    ''' Casts the grid's DataSource to a DataTable, so frmItemView must bind a DataTable directly;
    ''' any other source throws InvalidCastException here.
    ''' </summary>
    Private Shared Function Rows(f As frmItemView) As List(Of DataRow)
        Return CType(f.dg.DataSource, DataTable).Rows.Cast(Of DataRow)().ToList()
    End Function

    <Fact>
    Public Sub ItemListFiltersByCodeDescriptionAndSupplier()
        ' Both items start with the tag, and only the first has a supplier.
        Dim t = Tag()
        NewItem(t & "A", "Pump " & t, NewCompany("Sup " & t, "Supplier"))
        NewItem(t & "B", "Valve " & t, 0)
        Using f As New frmItemView(New Form)
            f.Show()
            f.txtItemCode.Text = t
            f.btnSearch.PerformClick()
            ' Searching for the bare tag finds both t&"A" and t&"B", so the code filter matches on
            ' part of the code.
            Assert.Equal(2, Rows(f).Count)
            ' The lower-case "valve" finds the description "Valve …". The code filter is still
            ' set, so the result is item B alone.
            f.txtItemDescription.Text = "valve"
            f.btnSearch.PerformClick()
            Assert.Equal(t & "B", Rows(f).Single()("ItemCode"))
            f.txtItemDescription.Text = ""
            ' With the description cleared and the code filter kept, the supplier's name narrows
            ' the list to item A.
            f.cmbItemSupplier.Text = "Sup " & t
            f.btnSearch.PerformClick()
            Assert.Equal("Sup " & t, Rows(f).Single()("CompanyName"))
        End Using
    End Sub

    ''' <summary>New item with a supplier picked in frmCompanyCustomerSelect, a new warranty and a new lead time.</summary>
    <Fact>
    Public Sub NewItemWithSupplierWarrantyAndLeadTimeIsListed()
        Dim t = Tag()
        NewCompany("Sup " & t, "Supplier")
        Using f As New frmItemView(New Form)
            f.Show()
            ' Registered before the New click at the end opens frmItemAddEdit modally. Inside it,
            ' each nested dialog's handler is likewise registered just before the button that
            ' shows that dialog.
            WhenShown(Of frmItemAddEdit)(
                Sub(d)
                    d.txtItemCode.Text = t
                    d.txtItemDescription.Text = "Pump"
                    d.txtItemPrice.Text = "12.5"
                    WhenShown(Of frmWarrantyAddEdit)(Sub(w)
                                                         w.txtWarrantyDescription.Text = "W " & t
                                                         w.btnSaveExit.PerformClick()
                                                     End Sub)
                    d.btnWarranty.PerformClick()
                    ' After the warranty dialog saves and closes, the new warranty is expected in
                    ' the combo, where it is chosen by its text.
                    d.cmbItemWarranty.Text = "W " & t
                    WhenShown(Of frmLeadTimeAddEdit)(Sub(l)
                                                         l.txtLeadTimeDescription.Text = "L " & t
                                                         l.btnSaveExit.PerformClick()
                                                     End Sub)
                    d.btnItemLeadTime.PerformClick()
                    d.cmbItemLeadTime.Text = "L " & t
                    WhenShown(Of frmCompanyCustomerSelect)(Sub(s)
                                                               s.txtName.Text = "Sup " & t
                                                               s.btnSearch.PerformClick()
                                                               ' Picks the searched supplier from the select
                                                               ' dialog's "Customer" group, which hands the choice
                                                               ' back to the item dialog.
                                                               Click(s.UltraExplorerBar1, "Customer", "Select")
                                                           End Sub)
                    d.btnItemSupplier.PerformClick()
                    d.btnSave.PerformClick()
                End Sub)
            ' The click returns only once frmItemAddEdit has closed, so the search below sees the
            ' saved item.
            Click(f.uebItem, "Item", "New")
            f.txtItemCode.Text = t
            f.btnSearch.PerformClick()
            Dim r = Rows(f).Single()
            Assert.Equal(12.5D, CDec(r("ItemPrice")))
            Assert.Equal("W " & t, r("WarrantyDescription"))
            Assert.Equal("L " & t, r("LeadTimeDescription"))
            Assert.Equal("Sup " & t, r("CompanyName"))
        End Using
    End Sub

    ''' <summary>Edit loads the item's supplier, warranty and lead time; the lead time is renamed on the way.</summary>
    <Fact>
    Public Sub EditedItemKeepsItsChoicesAndShowsTheEditedLeadTime()
        Dim t = Tag()
        ' Stored inactive, so the renaming edit must keep it inactive.
        clsDatabaseFunctions.LeadTimeInsert("L " & t, False)
        clsDatabaseFunctions.WarrantyInsert("W " & t, True)
        ' LeadTimeGetDataset is called with no filter here, so the new row is found with
        ' DataTable.Select on its tagged description.
        Dim intLead As Integer = clsDatabaseFunctions.LeadTimeGetDataset().Tables(0).Select("LeadTimeDescription = 'L " & t & "'")(0)("LeadTimeID")
        Dim intWarranty As Integer = clsDatabaseFunctions.WarrantyGetDataset("W " & t).Tables(0).Rows(0)("WarrantyID")
        clsDatabaseFunctions.ItemInsert(t, 10D, "Pump", intLead, "", intWarranty, NewCompany("Sup " & t, "Supplier"), True, True)
        Using f As New frmItemView(New Form)
            f.Show()
            f.txtItemCode.Text = t
            f.btnSearch.PerformClick()
            ' The edit dialog has to load the item's own lead time, which is why the nested
            ' lead-time dialog opens showing "L " & t.
            WhenShown(Of frmItemAddEdit)(
                Sub(d)
                    d.txtItemPrice.Text = "20"
                    WhenShown(Of frmLeadTimeAddEdit)(Sub(l)
                                                         Assert.Equal("L " & t, l.txtLeadTimeDescription.Text)
                                                         l.txtLeadTimeDescription.Text = "L2 " & t
                                                         l.btnSaveExit.PerformClick()
                                                     End Sub)
                    d.btnItemLeadTime.PerformClick()
                    d.btnSave.PerformClick()
                End Sub)
            ' Edit works on the grid's active row, the single item the search found.
            Click(f.uebItem, "Item", "Edit")
            Dim r = Rows(f).Single()
            Assert.Equal(20D, CDec(r("ItemPrice")))
            Assert.Equal("L2 " & t, r("LeadTimeDescription"))
            Assert.False(CBool(clsDatabaseFunctions.LeadTimeGetDatasetByLeadTimeID(intLead).Tables(0).Rows(0)("LeadTimeIsActive")))
            Assert.Equal("W " & t, r("WarrantyDescription"))
            Assert.Equal("Sup " & t, r("CompanyName"))
        End Using
    End Sub

    <Fact>
    Public Sub CopiedItemGetsTheNewCode()
        Dim t = Tag()
        NewItem(t & "A", "Pump " & t, NewCompany("Sup " & t, "Supplier"))
        Using f As New frmItemView(New Form)
            f.Show()
            f.txtItemCode.Text = t
            f.btnSearch.PerformClick()
            WhenShown(Of frmItemAddEdit)(Sub(d)
                                             ' The copy dialog opens with an empty code while the
                                             ' rest of the item is carried over, as the final
                                             ' check on description and supplier shows.
                                             Assert.Equal("", d.txtItemCode.Text)
                                             d.txtItemCode.Text = t & "B"
                                             d.btnSave.PerformClick()
                                         End Sub)
            Click(f.uebItem, "Item", "Copy")
            ' Compares in sequence, so the list must show A before B.
            Assert.Equal({t & "A", t & "B"}, Rows(f).Select(Function(r) CStr(r("ItemCode"))))
            Assert.True(Rows(f).All(Function(r) r("ItemDescription") = "Pump " & t AndAlso r("CompanyName") = "Sup " & t))
        End Using
    End Sub

    ' SQL Server compares codes case aside.
    <Fact>
    Public Sub SecondItemWithAnExistingCodeIsRefused()
        ' The "a" prefix, together with the lower-case hex tag, makes UCase(t) a different string
        ' from t, for example "a1b2c3d4e" against "A1B2C3D4E".
        Dim t = "a" & Tag()
        NewItem(t, "Pump", 0)
        Dim texts As New List(Of String)
        Using f As New frmItemView(New Form)
            f.Show()
            WhenShown(Of frmItemAddEdit)(Sub(d)
                                             d.txtItemCode.Text = UCase(t)
                                             d.txtItemPrice.Text = "1"
                                             ' Registered before Save, so the refusal message is
                                             ' captured and answered with OK.
                                             AnswerMessage(texts)
                                             d.btnSave.PerformClick()
                                             ' After the refusal the dialog stays open. Exit then
                                             ' closes it so that the New click can return.
                                             Assert.True(d.Visible)
                                             d.btnExit.PerformClick()
                                         End Sub)
            Click(f.uebItem, "Item", "New")
        End Using
        Assert.Equal({"Item Code has already in the database, please use a different Item Code."}, texts)
        ' Exactly one row is found under this code, so the upper-case copy was never stored.
        Assert.Equal(1, clsDatabaseFunctions.ItemGetDatasetByItemCode(t).Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub ItemPickedInItemSelectComesBackInGItemID()
        Dim t = Tag()
        Dim intItem = NewItem(t, "Pump", 0)
        ' Reset first so the assertion proves the Select click set gItemID.
        gItemID = 0
        Using f As New frmItemSelect
            f.Show()
            f.txtItemCode.Text = t
            f.btnSearch.PerformClick()
            Click(f.uebItems, "Item", "Select")
            ' Select hides the form rather than leaving it shown.
            Assert.False(f.Visible)
        End Using
        ' intItem is converted to Long for the comparison.
        Assert.Equal(CLng(intItem), gItemID)
    End Sub

End Class
