''' <summary>
''' The customers business object: the rows of the Customers table that Form1's Customers page
''' reviews and edits.
''' </summary>
Public Class CustomersBO
    Inherits MicroFour.StrataFrame.UI.Windows.Forms.BusinessObject

    Public Sub New(ByVal container As IContainer)
        MyBase.New(container)
        Me.ConnectionString = My.Settings.ConnectionString
    End Sub

    ''' <summary>
    ''' Reads the first 100 customers, in the order they were entered.
    ''' </summary>
    Public Sub FillTop100()
        Me.FillDataTable("SELECT * FROM Customers ORDER BY cust_pk LIMIT 100")
    End Sub

End Class
