Imports Excel = Microsoft.Office.Interop.Excel

' Form1 as the program builds and shows it, with the Excel stand-in handed to the three RefEdit
' controls as Button1_Click's Finally block does, since COM cannot run here.
Public Class Form1Tests

    Private form As Form1
    Private excelApp As Excel.StandInExcel

    <SetUp>
    Public Sub ShowForm1()
        form = New Form1()
        form.Show()
        ' Lets the window messages that Show queued be handled before any test looks at the form.
        Application.DoEvents()
        excelApp = New Excel.StandInExcel()
    End Sub

    <TearDown>
    Public Sub CloseForm1()
        form.Close()
    End Sub

    Private Sub ConnectExcel()
        form.Excel2007RefEdit1.ExcelConnector = excelApp
        form.Excel2007RefEdit2.ExcelConnector = excelApp
        form.Excel2007RefEdit3.ExcelConnector = excelApp
        ' The control takes a selection only while it is its form's active control; without this
        ' Focus, Button1 stays active and every address stays empty.
        form.Excel2007RefEdit1.Focus()
    End Sub

    <Test>
    Public Sub StartsWithButton1ActiveAndTheImagesLoaded()
        Assert.AreSame(form.Button1, form.ActiveControl)
        For Each refEdit In {form.Excel2007RefEdit1, form.Excel2007RefEdit2, form.Excel2007RefEdit3}
            Assert.IsNotNull(refEdit.ImageMaximized)
            Assert.IsNotNull(refEdit.ImageMinimized)
        Next
    End Sub

    <Test>
    Public Sub TheFocusedRefEditTakesTheSelection()
        ConnectExcel()
        ' Rows 2 to 5 and columns 2 to 3 are B2:C5; with the sheet name and both absolute flags
        ' on, that becomes "Sheet1!$B$2:$C$5".
        excelApp.SelectCells("Sheet1", 2, 2, 5, 3)
        Assert.AreEqual("Sheet1!$B$2:$C$5", form.Excel2007RefEdit1.Address)
        Assert.AreEqual("Sheet1!$B$2:$C$5", form.TextBox1.Text)
        ' RefEdit3 hears the same event but is not active, so it keeps its empty address.
        Assert.AreEqual("", form.Excel2007RefEdit3.Address)

        form.Excel2007RefEdit3.Focus()
        ' A single cell gives no colon: row 7, column 4 is "$D$7".
        excelApp.SelectCells("Sheet2", 7, 4, 7, 4)
        Assert.AreEqual("Sheet2!$D$7", form.Excel2007RefEdit3.Address)
        Assert.AreEqual("Sheet1!$B$2:$C$5", form.Excel2007RefEdit1.Address)

        ' Writing the inner text box directly raises the control's Changed event, as typing would,
        ' and TextBox1 is expected to follow.
        form.Excel2007RefEdit1.Controls.OfType(Of TextBox)().Single().Text = "Sheet1!$A$1"
        Assert.AreEqual("Sheet1!$A$1", form.TextBox1.Text)
    End Sub

    <Test>
    Public Sub TheCheckBoxesShapeTheNextAddress()
        ConnectExcel()
        ' Each case clears one box, selects B2:C5 again, then sets the box back, so each expected
        ' address differs from the full one by that box's flag alone.
        For Each expected In {New With {.Box = form.chkShowSheetName, .Address = "$B$2:$C$5"},
                              New With {.Box = form.chkShowRowAbsolute, .Address = "Sheet1!$B2:$C5"},
                              New With {.Box = form.chkShowColumnAbsolute, .Address = "Sheet1!B$2:C$5"}}
            expected.Box.Checked = False
            excelApp.SelectCells("Sheet1", 2, 2, 5, 3)
            Assert.AreEqual(expected.Address, form.TextBox1.Text)
            expected.Box.Checked = True
        Next
    End Sub

    <Test>
    Public Sub RefEdit2CollapsesTheFormAndRestoresIt()
        Dim refEdit = form.Excel2007RefEdit2
        Dim home = refEdit.Location
        Dim clientSize = form.ClientSize
        Dim button = refEdit.Controls.OfType(Of Button)().Single()
        ' No Excel is connected here, because collapsing and restoring need none.
        Assert.AreSame(refEdit.ImageMaximized, button.Image)

        ' The first click moves the control from TabPage1 onto the form at 0,0, hides the form's
        ' other visible controls (TabControl1 among them) and fits the client area to the control.
        button.PerformClick()
        Assert.AreSame(form, refEdit.Parent)
        Assert.AreEqual(Drawing.Point.Empty, refEdit.Location)
        Assert.IsTrue(refEdit.Visible)
        Assert.IsFalse(form.TabControl1.Visible)
        Assert.AreEqual(refEdit.Size, form.ClientSize)
        Assert.AreSame(refEdit.ImageMinimized, button.Image)

        ' The second click brings back the parent, location and client size saved by the first and
        ' shows the hidden controls again.
        button.PerformClick()
        Assert.AreSame(form.TabPage1, refEdit.Parent)
        Assert.AreEqual(home, refEdit.Location)
        Assert.IsTrue(form.TabControl1.Visible)
        Assert.AreEqual(clientSize, form.ClientSize)
        Assert.AreSame(refEdit.ImageMaximized, button.Image)
    End Sub
End Class
