''' <summary>
''' Sets up a form where double-clicking a cell in the sales-sessions grid shows a message box, and
''' the contacts grid's "To" column offers a two-item drop-down list.
''' </summary>
Public Class Form1
    Private Sub iGridSalesSessions_CellDoubleClick(ByVal sender As Object, ByVal e As TenTec.Windows.iGridLib.iGCellDoubleClickEventArgs) Handles iGridSalesSessions.CellDoubleClick
        MsgBox("Double Clicked")
    End Sub

    Public Sub New()
        InitializeComponent()
        Dim dropDown As TenTec.Windows.iGridLib.iGDropDownList = New TenTec.Windows.iGridLib.iGDropDownList()
        dropDown.Items.Add("Item 1", "Item 1")
        dropDown.Items.Add("Item 2", "Item 2")
        dropDown.MaxVisibleRowCount = 16
        ' This runs after InitializeComponent because the contacts grid and its "To" column must
        ' already exist.
        iGridContacts.Cols("To").CellStyle.DropDownControl = dropDown
    End Sub
End Class
