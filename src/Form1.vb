' Connects the form's three RefEdit controls to a running Excel instance, or to a new instance
' with a blank workbook when none is found. Checkboxes then change how the first control formats
' its address, and that address is copied into a textbox. The controls have no Excel connection
' until Button1 is clicked, which is why the form focuses Button1 on load.
Imports System.Runtime.InteropServices
Imports Excel = Microsoft.Office.Interop.Excel

Public Class Form1

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim xlApp As Excel.Application = Nothing
        Try
            ' GetActiveObject throws COMException when no instance is running, so xlApp stays
            ' Nothing.
            xlApp = CType(Marshal.GetActiveObject("Excel.Application"), Excel.Application)
        Catch ex As COMException
            'do nothing
        Finally
            ' This runs in Finally, so the controls get connected whether or not attaching
            ' succeeded.
            If xlApp Is Nothing Then
                Dim typeApp As Type = Type.GetTypeFromCLSID(New Guid("00024500-0000-0000-C000-000000000046"))
                xlApp = CType(Activator.CreateInstance(typeApp), Excel.Application)
                ' A new automation instance opens with no workbook, so one is added.
                xlApp.Workbooks.Add()
            End If
            xlApp.Visible = True
            Excel2007RefEdit1.ExcelConnector = xlApp
            Excel2007RefEdit2.ExcelConnector = xlApp
            Excel2007RefEdit3.ExcelConnector = xlApp
        End Try
        Excel2007RefEdit1.Focus()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Button1.Focus()
    End Sub

    Private Sub Excel2007RefEdit1_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Excel2007RefEdit1.Changed
        'when the RefEdit.Address property 
        'changes capture to a textbox.
        TextBox1.Text = Excel2007RefEdit1.Address
    End Sub

    Private Sub chkShowSheetName_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowSheetName.CheckedChanged
        Excel2007RefEdit1.IncludeSheetName = chkShowSheetName.Checked
    End Sub

    Private Sub chkShowRowAbsolute_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowRowAbsolute.CheckedChanged
        Excel2007RefEdit1.ShowRowAbsoluteIndicator = chkShowRowAbsolute.Checked
    End Sub

    Private Sub chkShowColumnAbsolute_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowColumnAbsolute.CheckedChanged
        Excel2007RefEdit1.ShowColumnAbsoluteIndicator = chkShowColumnAbsolute.Checked
    End Sub
End Class
