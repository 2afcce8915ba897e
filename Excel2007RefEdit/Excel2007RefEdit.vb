Imports Excel = Microsoft.Office.Interop.Excel

Public Class Excel2007RefEdit

    Public Event Changed(ByVal sender As Object, ByVal e As EventArgs)

    ' The Excel instance whose selections this control picks up; Nothing when there is none.
    Public WithEvents ExcelConnector As Excel.Application

    Public Property IncludeSheetName As Boolean = True
    Public Property ShowRowAbsoluteIndicator As Boolean = True
    Public Property ShowColumnAbsoluteIndicator As Boolean = True
    Public Property ImageMaximized As Image
    Public Property ImageMinimized As Image

    ' Where the control stood while its form was whole; homeParent is Nothing unless the form is
    ' collapsed to this control.
    Private homeParent As Control
    Private homeLocation As Point
    Private homeClientSize As Size
    Private ReadOnly hiddenControls As New List(Of Control)

    Public Property Address As String
        Get
            Return txtAddress.Text
        End Get
        Set(ByVal value As String)
            txtAddress.Text = value
        End Set
    End Property

    Private Sub Excel2007RefEdit_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        btnMinMax.Image = ImageMaximized
    End Sub

    Private Sub txtAddress_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtAddress.TextChanged
        RaiseEvent Changed(Me, e)
    End Sub

    ' Excel tells every control that shares it of a selection; only the one the user is in takes it.
    Private Sub ExcelConnector_SheetSelectionChange(ByVal Sh As Object, ByVal Target As Excel.Range) Handles ExcelConnector.SheetSelectionChange
        If FindForm()?.ActiveControl IsNot Me Then Return
        Dim cells As String = Target.Address(RowAbsolute:=ShowRowAbsoluteIndicator, ColumnAbsolute:=ShowColumnAbsoluteIndicator)
        Address = If(IncludeSheetName, Target.Worksheet.Name & "!" & cells, cells)
    End Sub

    ' Collapses the form to this control, so that the user can pick cells in Excel behind it, and
    ' on the next click puts the form back as it was.
    Private Sub btnMinMax_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMinMax.Click
        Dim form As Form = FindForm()
        If homeParent Is Nothing Then
            homeParent = Parent
            homeLocation = Location
            homeClientSize = form.ClientSize
            For Each other As Control In form.Controls
                If other IsNot Me AndAlso other.Visible Then hiddenControls.Add(other)
            Next
            hiddenControls.ForEach(Sub(other) other.Visible = False)
            Parent = form
            Location = Point.Empty
            form.ClientSize = Size
            btnMinMax.Image = ImageMinimized
        Else
            form.ClientSize = homeClientSize
            Parent = homeParent
            Location = homeLocation
            hiddenControls.ForEach(Sub(other) other.Visible = True)
            hiddenControls.Clear()
            homeParent = Nothing
            btnMinMax.Image = ImageMaximized
        End If
    End Sub
End Class
