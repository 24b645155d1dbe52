' Loads employees, orders and order details into one DataSet, relates them, and binds three grids
' as a master-detail chain: the selected employee filters the orders, and the selected order
' filters the details.
Imports System.Data.OleDb

Public Class Form1

    Private Sub btnExibir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExibir.Click

        Dim ds As DataSet
        Using cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\dados\Northwind.mdb")
            ds = New DataSet()
            Dim daEmployees As New OleDbDataAdapter("Select * from Employees", cn)
            Dim daOrders As New OleDbDataAdapter("Select * from Orders", cn)
            Dim daOrderDetails As New OleDbDataAdapter("Select * from [Order Details]", cn)
            ' These table names must match the names used by the relations and DataMember paths
            ' below.
            daEmployees.Fill(ds, "Employee")
            daOrders.Fill(ds, "Orders")
            daOrderDetails.Fill(ds, "OrderDetails")
        End Using

        ' Criando Relacionamentos 

        ds.Relations.Add("EmployeeOrder", ds.Tables("Employee").Columns("EmployeeID"), ds.Tables("Orders").Columns("EmployeeID"))
        ds.Relations.Add("Order2Details", ds.Tables("Orders").Columns("OrderID"), ds.Tables("OrderDetails").Columns("OrderID"))


        dgvFuncionarios.DataSource = ds
        dgvFuncionarios.DataMember = "Employee"

        dgvPedidos.DataSource = ds
        ' The relation path shows only the orders of the employee currently selected in the first
        ' grid.
        dgvPedidos.DataMember = "Employee.EmployeeOrder"

        dgvDetalhesPedidos.DataSource = ds
        ' Extends the same path, so the details follow the selected order.
        dgvDetalhesPedidos.DataMember = "Employee.EmployeeOrder.Order2Details"

    End Sub
End Class
