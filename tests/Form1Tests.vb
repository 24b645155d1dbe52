' Drives Form1 as a user does: shows it, clicks btnExibir and reads the grids, with the data of
' stubs/Northwind.sql.
Public Class Form1Tests

    ''' <summary>
    ''' Looks the grid up by control name among the form's own controls, so the grids must sit
    ''' directly on the form and not inside a container.
    ''' </summary>
    Private Shared Function Grid(ByVal form As Form, ByVal name As String) As DataGridView
        Return CType(form.Controls(name), DataGridView)
    End Function

    ''' <summary>
    ''' Skips the new-row placeholder that an editable grid appends at the end, so only data rows
    ''' are read; each cell is turned into Long so the result compares with the expected literals
    ''' whatever integer type the provider returns.
    ''' </summary>
    Private Shared Function Column(ByVal grid As DataGridView, ByVal name As String) As Long()
        Return grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).
            Select(Function(r) CLng(r.Cells(name).Value)).ToArray()
    End Function

    ''' <summary>
    ''' Shows the form before clicking so the button is visible when clicked; DoEvents then lets
    ''' queued messages run before the grids are read.
    ''' </summary>
    Private Shared Function ShowAndClick() As Form1
        Dim form As New Form1()
        form.Show()
        CType(form.Controls("btnExibir"), Button).PerformClick()
        Application.DoEvents()
        Return form
    End Function

    <Fact>
    Public Sub ButtonFillsTheThreeGrids()
        Using form As Form1 = ShowAndClick()
            Assert.Equal(New Long() {1, 2, 3, 4}, Column(Grid(form, "dgvFuncionarios"), "EmployeeID"))
            Assert.Equal(New Long() {10258, 10270, 10275}, Column(Grid(form, "dgvPedidos"), "OrderID"))
            Dim details As DataGridView = Grid(form, "dgvDetalhesPedidos")
            Assert.Equal(New Long() {10258, 10258, 10258}, Column(details, "OrderID"))
            Assert.Equal(New Long() {2, 5, 32}, Column(details, "ProductID"))
        End Using
    End Sub

    <Fact>
    Public Sub PickingARowRefiltersTheGridsBelow()
        Using form As Form1 = ShowAndClick()
            Dim orders As DataGridView = Grid(form, "dgvPedidos")
            ' Making the second order row current moves the grid's binding position, so the
            ' details grid shows order 10270, the second of 10258, 10270 and 10275, with products
            ' 36 and 43.
            orders.CurrentCell = orders.Rows(1).Cells(0)
            Application.DoEvents()
            Assert.Equal(New Long() {36, 43}, Column(Grid(form, "dgvDetalhesPedidos"), "ProductID"))

            ' Mono cannot move the employees grid here (see README), so the employee link is read
            ' through the relation on the DataSet that the grids show.
            Dim expected As New Dictionary(Of Long, Long()) From {
                {1, New Long() {10258, 10270, 10275}}, {2, New Long() {10265}}, {3, New Long() {10251}}, {4, New Long() {10250}}}
            Dim employees As DataTable = CType(Grid(form, "dgvFuncionarios").DataSource, DataSet).Tables("Employee")
            ' Checks the employee IDs in row order against the dictionary's keys, then each
            ' employee's child rows through the EmployeeOrder relation.
            Assert.Equal(expected.Keys, employees.Rows.Cast(Of DataRow)().Select(Function(r) CLng(r("EmployeeID"))))
            For Each employee As DataRow In employees.Rows
                Assert.Equal(expected(CLng(employee("EmployeeID"))),
                             employee.GetChildRows("EmployeeOrder").Select(Function(r) CLng(r("OrderID"))).ToArray())
            Next
        End Using
    End Sub
End Class
