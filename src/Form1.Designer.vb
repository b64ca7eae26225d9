<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim iGridSalesSessionsCol0Pattern1 As TenTec.Windows.iGridLib.iGColPattern = New TenTec.Windows.iGridLib.iGColPattern()
        Dim iGridSalesSessionsCol1Pattern1 As TenTec.Windows.iGridLib.iGColPattern = New TenTec.Windows.iGridLib.iGColPattern()
        Dim iGridSalesSessionsCol2Pattern1 As TenTec.Windows.iGridLib.iGColPattern = New TenTec.Windows.iGridLib.iGColPattern()
        Dim iGridSalesSessionsRowPattern1 As TenTec.Windows.iGridLib.iGRowPattern = New TenTec.Windows.iGridLib.iGRowPattern()
        Dim iGridSalesSessionsRowPattern2 As TenTec.Windows.iGridLib.iGRowPattern = New TenTec.Windows.iGridLib.iGRowPattern()
        Dim iGridSalesSessionsRowPattern3 As TenTec.Windows.iGridLib.iGRowPattern = New TenTec.Windows.iGridLib.iGRowPattern()
        Dim iGridSalesSessionsCellPattern1 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim iGridSalesSessionsCellPattern2 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim iGridSalesSessionsCellPattern3 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim iGridSalesSessionsCellPattern4 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim iGridSalesSessionsCellPattern5 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim iGridSalesSessionsCellPattern6 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim iGridSalesSessionsCellPattern7 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim iGridSalesSessionsCellPattern8 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim iGridSalesSessionsCellPattern9 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim iGridSalesSessionsCellPattern10 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim iGridSalesSessionsCellPattern11 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim iGridSalesSessionsCellPattern12 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim iGridContactsCol0Pattern1 As TenTec.Windows.iGridLib.iGColPattern = New TenTec.Windows.iGridLib.iGColPattern()
        Dim iGridContactsRowPattern1 As TenTec.Windows.iGridLib.iGRowPattern = New TenTec.Windows.iGridLib.iGRowPattern()
        Dim iGridContactsCellPattern1 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim iGridContactsCellPattern2 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Me.iGridSalesSessionsCol0CellStyle = New TenTec.Windows.iGridLib.iGCellStyle(True)
        Me.iGridSalesSessionsCol0ColHdrStyle = New TenTec.Windows.iGridLib.iGColHdrStyle(True)
        Me.iGridSalesSessionsCol1CellStyle = New TenTec.Windows.iGridLib.iGCellStyle(True)
        Me.iGridSalesSessionsCol1ColHdrStyle = New TenTec.Windows.iGridLib.iGColHdrStyle(True)
        Me.iGridSalesSessionsCol2CellStyle = New TenTec.Windows.iGridLib.iGCellStyle(True)
        Me.iGridSalesSessionsCol2ColHdrStyle = New TenTec.Windows.iGridLib.iGColHdrStyle(True)
        Me.iGridContactsCol0CellStyle = New TenTec.Windows.iGridLib.iGCellStyle(True)
        Me.iGridContactsCol0ColHdrStyle = New TenTec.Windows.iGridLib.iGColHdrStyle(True)
        Me.iGridSalesSessions = New TenTec.Windows.iGridLib.iGrid()
        Me.iGridContacts = New TenTec.Windows.iGridLib.iGrid()
        Me.iGridContactsDefaultCellStyle = New TenTec.Windows.iGridLib.iGCellStyle(True)
        Me.iGridContactsDefaultColHdrStyle = New TenTec.Windows.iGridLib.iGColHdrStyle(True)
        Me.iGridContactsRowTextColCellStyle = New TenTec.Windows.iGridLib.iGCellStyle(True)
        Me.IGDropDownList1 = New TenTec.Windows.iGridLib.iGDropDownList()
        CType(Me.iGridSalesSessions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iGridContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'iGridSalesSessionsCol0Pattern1
        '
        iGridSalesSessionsCol0Pattern1.CellStyle = Me.iGridSalesSessionsCol0CellStyle
        iGridSalesSessionsCol0Pattern1.ColHdrStyle = Me.iGridSalesSessionsCol0ColHdrStyle
        '
        'iGridSalesSessionsCol1Pattern1
        '
        iGridSalesSessionsCol1Pattern1.CellStyle = Me.iGridSalesSessionsCol1CellStyle
        iGridSalesSessionsCol1Pattern1.ColHdrStyle = Me.iGridSalesSessionsCol1ColHdrStyle
        '
        'iGridSalesSessionsCol2Pattern1
        '
        iGridSalesSessionsCol2Pattern1.CellStyle = Me.iGridSalesSessionsCol2CellStyle
        iGridSalesSessionsCol2Pattern1.ColHdrStyle = Me.iGridSalesSessionsCol2ColHdrStyle
        '
        'iGridSalesSessions
        '
        Me.iGridSalesSessions.Cols.AddRange(New TenTec.Windows.iGridLib.iGColPattern() {iGridSalesSessionsCol0Pattern1, iGridSalesSessionsCol1Pattern1, iGridSalesSessionsCol2Pattern1})
        Me.iGridSalesSessions.CurCellBackColor = System.Drawing.Color.Transparent
        Me.iGridSalesSessions.DefaultAutoGroupRow.Height = 18
        Me.iGridSalesSessions.DefaultRow.Height = 18
        Me.iGridSalesSessions.DefaultRow.NormalCellHeight = 18
        Me.iGridSalesSessions.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.iGridSalesSessions.GridLines.Mode = TenTec.Windows.iGridLib.iGGridLinesMode.Horizontal
        Me.iGridSalesSessions.GroupBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.iGridSalesSessions.GroupBox.ColHdrBorderColor = System.Drawing.Color.Red
        Me.iGridSalesSessions.GroupBox.HintBackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.iGridSalesSessions.GroupBox.HintForeColor = System.Drawing.Color.Black
        Me.iGridSalesSessions.Header.Height = 20
        Me.iGridSalesSessions.Header.HotTrackFlags = TenTec.Windows.iGridLib.iGHdrHotTrackFlags.Column
        Me.iGridSalesSessions.ImmediateColResizing = False
        Me.iGridSalesSessions.Location = New System.Drawing.Point(3, 3)
        Me.iGridSalesSessions.Margin = New System.Windows.Forms.Padding(0)
        Me.iGridSalesSessions.Name = "iGridSalesSessions"
        Me.iGridSalesSessions.ReadOnly = True
        Me.iGridSalesSessions.RowMode = True
        iGridSalesSessionsRowPattern1.Height = 18
        iGridSalesSessionsRowPattern1.NormalCellHeight = 18
        iGridSalesSessionsRowPattern2.Height = 18
        iGridSalesSessionsRowPattern2.NormalCellHeight = 18
        iGridSalesSessionsRowPattern3.Height = 18
        iGridSalesSessionsRowPattern3.NormalCellHeight = 18
        Me.iGridSalesSessions.Rows.AddRange(New TenTec.Windows.iGridLib.iGRowPattern() {iGridSalesSessionsRowPattern1, iGridSalesSessionsRowPattern2, iGridSalesSessionsRowPattern3}, New TenTec.Windows.iGridLib.iGCellPattern() {iGridSalesSessionsCellPattern1, iGridSalesSessionsCellPattern2, iGridSalesSessionsCellPattern3, iGridSalesSessionsCellPattern4, iGridSalesSessionsCellPattern5, iGridSalesSessionsCellPattern6, iGridSalesSessionsCellPattern7, iGridSalesSessionsCellPattern8, iGridSalesSessionsCellPattern9, iGridSalesSessionsCellPattern10, iGridSalesSessionsCellPattern11, iGridSalesSessionsCellPattern12})
        Me.iGridSalesSessions.RowTextEndColFar = 11
        Me.iGridSalesSessions.RowTextStartColNear = 3
        Me.iGridSalesSessions.Size = New System.Drawing.Size(241, 209)
        Me.iGridSalesSessions.TabIndex = 111
        Me.iGridSalesSessions.VScrollBar.Visibility = TenTec.Windows.iGridLib.iGScrollBarVisibility.Auto
        '
        'iGridContactsCol0Pattern1
        '
        iGridContactsCol0Pattern1.CellStyle = Me.iGridContactsCol0CellStyle
        iGridContactsCol0Pattern1.ColHdrStyle = Me.iGridContactsCol0ColHdrStyle
        iGridContactsCol0Pattern1.Key = "To"
        iGridContactsCol0Pattern1.Text = "To"
        '
        'iGridContacts
        '
        Me.iGridContacts.Cols.AddRange(New TenTec.Windows.iGridLib.iGColPattern() {iGridContactsCol0Pattern1})
        Me.iGridContacts.DefaultCol.CellStyle = Me.iGridContactsDefaultCellStyle
        Me.iGridContacts.DefaultCol.ColHdrStyle = Me.iGridContactsDefaultColHdrStyle
        Me.iGridContacts.Header.Height = 19
        Me.iGridContacts.Location = New System.Drawing.Point(266, 12)
        Me.iGridContacts.Name = "iGridContacts"
        Me.iGridContacts.Rows.AddRange(New TenTec.Windows.iGridLib.iGRowPattern() {iGridContactsRowPattern1}, New TenTec.Windows.iGridLib.iGCellPattern() {iGridContactsCellPattern1, iGridContactsCellPattern2})
        Me.iGridContacts.RowTextCol.CellStyle = Me.iGridContactsRowTextColCellStyle
        Me.iGridContacts.SingleClickEdit = True
        Me.iGridContacts.Size = New System.Drawing.Size(216, 200)
        Me.iGridContacts.TabIndex = 1
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(501, 230)
        Me.Controls.Add(Me.iGridContacts)
        Me.Controls.Add(Me.iGridSalesSessions)
        Me.MaximumSize = New System.Drawing.Size(517, 304)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        CType(Me.iGridSalesSessions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iGridContacts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents iGridSalesSessions As TenTec.Windows.iGridLib.iGrid
    Friend WithEvents iGridContacts As TenTec.Windows.iGridLib.iGrid
    Friend WithEvents iGridContactsDefaultCellStyle As TenTec.Windows.iGridLib.iGCellStyle
    Friend WithEvents iGridContactsDefaultColHdrStyle As TenTec.Windows.iGridLib.iGColHdrStyle
    Friend WithEvents iGridContactsRowTextColCellStyle As TenTec.Windows.iGridLib.iGCellStyle
    Friend WithEvents iGridSalesSessionsCol0CellStyle As TenTec.Windows.iGridLib.iGCellStyle
    Friend WithEvents iGridSalesSessionsCol0ColHdrStyle As TenTec.Windows.iGridLib.iGColHdrStyle
    Friend WithEvents iGridSalesSessionsCol1CellStyle As TenTec.Windows.iGridLib.iGCellStyle
    Friend WithEvents iGridSalesSessionsCol1ColHdrStyle As TenTec.Windows.iGridLib.iGColHdrStyle
    Friend WithEvents iGridSalesSessionsCol2CellStyle As TenTec.Windows.iGridLib.iGCellStyle
    Friend WithEvents iGridSalesSessionsCol2ColHdrStyle As TenTec.Windows.iGridLib.iGColHdrStyle
    Friend WithEvents IGDropDownList1 As TenTec.Windows.iGridLib.iGDropDownList
    Friend WithEvents iGridContactsCol0CellStyle As TenTec.Windows.iGridLib.iGCellStyle
    Friend WithEvents iGridContactsCol0ColHdrStyle As TenTec.Windows.iGridLib.iGColHdrStyle

End Class
