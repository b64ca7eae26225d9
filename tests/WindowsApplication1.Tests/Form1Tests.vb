Imports System.Reflection
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.ApplicationServices
Imports TenTec.Windows.iGridLib
Imports Xunit

' Drives the program's own Form1 under Mono and an X server (DISPLAY), delivering mouse messages
' to the grids' own window procedures as the X server's clicks arrive.
Public Class Form1Tests
    ''' <summary>
    ''' These are the standard Win32 left-button message codes that Send passes straight to a
    ''' control's WndProc.
    ''' </summary>
    Private Const WM_LBUTTONDOWN As Integer = &H201
    Private Const WM_LBUTTONUP As Integer = &H202
    Private Const WM_LBUTTONDBLCLK As Integer = &H203

    <Fact>
    Public Sub StartOpensForm1WithBothGridsAndEndsWhenItCloses()
        ' Run goes through the program's own application class, looked up by name, so the form
        ' that opens is the one the program itself starts with; the first assertion then checks
        ' that it is a Form1.
        Dim app As WindowsFormsApplicationBase = CType(Activator.CreateInstance(GetType(Form1).Assembly.GetType("WindowsApplication1.My.MyApplication")), WindowsFormsApplicationBase)
        Dim shown As Form = Nothing, sales As iGrid = Nothing, contacts As iGrid = Nothing
        Using timer As New Timer With {.Interval = 200}
            ' Run blocks in the message loop, so the timer's Tick polls from inside that loop
            ' until a form is open. It keeps both grids before closing the form, and closing the
            ' form is what lets Run return.
            AddHandler timer.Tick, Sub()
                                       If Application.OpenForms.Count = 0 Then Return
                                       timer.Stop()
                                       shown = Application.OpenForms(0)
                                       sales = Grid(shown, "iGridSalesSessions")
                                       contacts = Grid(shown, "iGridContacts")
                                       shown.Close()
                                   End Sub
            timer.Start()
            app.Run(New String() {})
        End Using

        Assert.IsType(Of Form1)(shown)
        Assert.Equal(3, sales.Cols.Count)
        Assert.Equal(3, sales.Rows.Count)
        Dim dropDown As iGDropDownList = contacts.Cols("To").CellStyle.DropDownControl
        Assert.Equal(2, dropDown.Items.Count)
    End Sub

    <Fact>
    Public Sub DoubleClickOnSalesSessionsCellSaysDoubleClicked()
        Using form As New Form1()
            form.Show()
            Dim sales As iGrid = Grid(form, "iGridSalesSessions")
            ' Taking the default header height of 19 and row height of 18, y = 24 falls in the
            ' first row, and x = 20 falls in column 0, so CellDoubleClick fires. y = 5 lies in the
            ' header, where HitCell fails, so no event and no box comes.
            Assert.Equal("Double Clicked", MessageShownBy(Sub() DoubleClick(sales, 20, sales.Header.Height + 5)))
            Assert.Null(MessageShownBy(Sub() DoubleClick(sales, 20, 5)))
        End Using
    End Sub

    <Fact>
    Public Sub ClickOnToCellOffersItemsAndKeepsThePick()
        Using form As New Form1()
            form.Show()
            Dim contacts As iGrid = Grid(form, "iGridContacts")
            ' The grid opens its list on this single click only if the column has a drop-down,
            ' SingleClickEdit is set and the grid is not ReadOnly, so this also depends on how
            ' Form1 sets up the contacts grid.
            Click(contacts, 20, contacts.Header.Height + 5)
            Dim list As ListBox = contacts.Controls.OfType(Of ListBox)().Single()
            Assert.Equal({"Item 1", "Item 2"}, list.Items.Cast(Of Object)().Select(Function(item) item.ToString()))
            Dim second As Drawing.Rectangle = list.GetItemRectangle(1)
            Click(list, second.X + 5, second.Y + 5)
            Assert.Equal("Item 2", contacts.Cells(0, 0).Value)
            ' Picking an item calls CloseList, which removes and disposes the ListBox, so the grid
            ' is left with no child controls.
            Assert.Empty(contacts.Controls)

            Dim sales As iGrid = Grid(form, "iGridSalesSessions")
            ' Even with a drop-down attached, the sales grid opens no list, so it must be ReadOnly
            ' or lack SingleClickEdit.
            sales.Cols(0).CellStyle.DropDownControl = contacts.Cols("To").CellStyle.DropDownControl
            Click(sales, 20, sales.Header.Height + 5)
            Assert.Empty(sales.Controls)
        End Using
    End Sub

    Private Shared Function Grid(ByVal form As Form, ByVal name As String) As iGrid
        Return CType(form.Controls(name), iGrid)
    End Function

    ' Runs the action and returns the text of the message box that it brought up, closing the box; Nothing if none came.
    Private Shared Function MessageShownBy(ByVal action As Action) As String
        Dim text As String = Nothing
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       ' The box counts as any modal open form. Its text is read
                                       ' from the non-public UIAMessage property by reflection; if
                                       ' several boxes appear, the last one read wins.
                                       For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                           text = CStr(box.GetType().GetProperty("UIAMessage", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                                           box.Close()
                                       Next
                                   End Sub
            timer.Start()
            ' The action runs synchronously. The message box's modal loop keeps pumping messages,
            ' so the Tick fires inside it and closes the box, which lets the action return.
            action()
        End Using
        Return text
    End Function

    Private Shared Sub Click(ByVal target As Control, ByVal x As Integer, ByVal y As Integer)
        Send(target, WM_LBUTTONDOWN, x, y)
        Send(target, WM_LBUTTONUP, x, y)
        ' DoEvents runs whatever the handlers queued, such as focus changes and repaints, before
        ' the caller asserts.
        Application.DoEvents()
    End Sub

    Private Shared Sub DoubleClick(ByVal target As Control, ByVal x As Integer, ByVal y As Integer)
        Click(target, x, y)
        ' This follows the order Windows uses for a real double click: a full click, then
        ' WM_LBUTTONDBLCLK and a release. The control therefore sees MouseDown before
        ' MouseDoubleClick.
        Send(target, WM_LBUTTONDBLCLK, x, y)
        Send(target, WM_LBUTTONUP, x, y)
        Application.DoEvents()
    End Sub

    Private Shared Sub Send(ByVal target As Control, ByVal msg As Integer, ByVal x As Integer, ByVal y As Integer)
        ' The lParam packs y into the high word and x into the low word: x = 20 and y = 24 give 24
        ' << 16 Or 20 = 1572884. A wParam of 1 marks the left button as held.
        Dim args As Object() = {Message.Create(target.Handle, msg, New IntPtr(1), New IntPtr(y << 16 Or x))}
        ' WndProc is Protected, so it is invoked by reflection, which feeds the message straight
        ' to that control.
        GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, args)
    End Sub
End Class
