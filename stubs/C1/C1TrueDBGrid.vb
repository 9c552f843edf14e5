' Stand-in for the ComponentOne TrueDBGrid (C1.Win.C1TrueDBGrid). This is a small stand-in written
' from the program's own calls; it is not the vendor's code.
'
' The grid is a DataGridView in virtual mode over the bound list (a DataView, or a BindingSource over
' one): Row, Bookmark and SelectedRows are positions in that list, and the indexer reads and writes the
' list's DataRowViews. The columns come from a layout (PropBag or LoadLayout), a small XML text:
'   <Layout><Column Caption="Nato/a il" DataField="DataNascita" Width="75" Format="d" /> ... </Layout>
' with the optional attributes Width, Visible="False", Format (a .NET format string) and
' FormatText="True" (the column raises FormatText). Without a layout the columns follow the list.
'
' The program's calls (Row, SelectedRows, the indexer, Columns(x).Value...) never raise events. The
' grid's own DataGridView members are the user's hands: moving the current cell (mouse, keys or the
' CurrentCell property) commits the row being edited (BeforeUpdate, which may cancel the move) and raises
' RowColChange and SelChange; starting a cell edit raises BeforeColEdit, and in the add-new row below
' the last one also BeforeInsert and OnAddNew; typing in a filter bar box (a TextBox child of the grid
' whose Tag is its C1DataColumn) raises FilterChange.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Globalization
Imports System.IO
Imports System.Xml

Namespace Global.C1.Win.C1TrueDBGrid

    Public Enum VisualStyle
        Office2007Blue
        Office2007Black
        Office2007Silver
    End Enum

    Public Enum MultiSelectEnum
        None
        Extended
    End Enum

    Public Class CancelEventArgs
        Inherits System.ComponentModel.CancelEventArgs
    End Class

    Public Class BeforeColEditEventArgs
        Inherits CancelEventArgs

        Public ReadOnly Property Column As C1DataColumn

        Friend Sub New(ByVal oColumn As C1DataColumn)
            Column = oColumn
        End Sub
    End Class

    Public Class FormatTextEventArgs
        Inherits EventArgs

        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As C1DataColumn
        Public Property Value As String

        Friend Sub New(ByVal iRow As Integer, ByVal oColumn As C1DataColumn, ByVal sValue As String)
            Row = iRow
            Column = oColumn
            Value = sValue
        End Sub
    End Class

    Public Class RowColChangeEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>A stored value and the text shown for it when the column translates.</summary>
    Public Class ValueItem
        Public Property Value As Object
        Public Property DisplayValue As Object
    End Class

    Public Class ValueItemCollection
        Inherits CollectionBase

        Public Sub Add(ByVal oItem As ValueItem)
            List.Add(oItem)
        End Sub
    End Class

    Public Class ValueItems
        Public ReadOnly Property Values As New ValueItemCollection
        Public Property Translate As Boolean

        ''' <summary>The text shown for a stored value: its DisplayValue, or the value itself.</summary>
        Friend Function Display(ByVal oValue As Object) As String
            If oValue Is DBNull.Value Then Return ""
            For Each oItem As ValueItem In Values
                If Convert.ToString(oItem.Value) = Convert.ToString(oValue) Then Return Convert.ToString(oItem.DisplayValue)
            Next
            Return CStr(oValue)
        End Function

        ''' <summary>The stored value for a shown text (the text itself when no item has it).</summary>
        Friend Function Lookup(ByVal sText As String) As Object
            For Each oItem As ValueItem In Values
                If Convert.ToString(oItem.DisplayValue) = sText Then Return oItem.Value
            Next
            Return sText
        End Function
    End Class

    ''' <summary>
    ''' A grid column: the data column and its display column in one (Name is the Caption).
    ''' </summary>
    Public Class C1DataColumn
        Friend ReadOnly Grid As C1TrueDBGrid
        Friend GridColumn As DataGridViewColumn
        Friend Width As Integer = 80
        Friend Format As String = ""
        Friend RaiseFormatText As Boolean
        Private bVisible As Boolean = True

        Friend Sub New(ByVal oGrid As C1TrueDBGrid)
            Grid = oGrid
        End Sub

        Public Property Caption As String = ""
        Public Property DataField As String = ""
        Public Property FilterText As String = ""
        Public Property Tag As Object
        Public ReadOnly Property ValueItems As New ValueItems

        Public ReadOnly Property Name As String
            Get
                Return Caption
            End Get
        End Property

        Public Property Visible As Boolean
            Get
                Return bVisible
            End Get
            Set(ByVal value As Boolean)
                bVisible = value
                Grid.ShowColumn(Me)
            End Set
        End Property

        ''' <summary>The value of this column in the grid's current row (the row being added in OnAddNew).</summary>
        Public Property Value As Object
            Get
                Return Grid(Grid.Row, DataField)
            End Get
            Set(ByVal value As Object)
                Grid(Grid.Row, DataField) = value
            End Set
        End Property
    End Class

    ''' <summary>The grid's columns, by position or by key (caption first, then DataField).</summary>
    Public Class C1DataColumnCollection
        Inherits CollectionBase

        Default Public ReadOnly Property Item(ByVal i As Integer) As C1DataColumn
            Get
                Return CType(List(i), C1DataColumn)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal sKey As String) As C1DataColumn
            Get
                Dim oColumn As C1DataColumn = Find(sKey)
                If oColumn Is Nothing Then Throw New ArgumentException("No grid column '" & sKey & "'.")
                Return oColumn
            End Get
        End Property

        Friend Function Find(ByVal sKey As String) As C1DataColumn
            For Each oColumn As C1DataColumn In List
                If String.Equals(oColumn.Caption, sKey, StringComparison.OrdinalIgnoreCase) Then Return oColumn
            Next
            For Each oColumn As C1DataColumn In List
                If String.Equals(oColumn.DataField, sKey, StringComparison.OrdinalIgnoreCase) Then Return oColumn
            Next
            Return Nothing
        End Function

        Friend Sub Add(ByVal oColumn As C1DataColumn)
            List.Add(oColumn)
        End Sub
    End Class

    ''' <summary>Row positions (in the bound list) the program or the user has selected.</summary>
    Public Class SelectedRowCollection
        Inherits List(Of Integer)

        Private ReadOnly oGrid As C1TrueDBGrid

        Friend Sub New(ByVal oGrid As C1TrueDBGrid)
            Me.oGrid = oGrid
        End Sub

        ''' <summary>Adds a row; a negative position (no current row) is ignored.</summary>
        Public Shadows Sub Add(ByVal iRow As Integer)
            If iRow >= 0 AndAlso Not Contains(iRow) Then MyBase.Add(iRow)
            oGrid.ShowSelection()
        End Sub

        Public Shadows Sub Clear()
            MyBase.Clear()
            oGrid.ShowSelection()
        End Sub
    End Class

    Public Class Split
        Public ReadOnly Property Rows As RowCollection
        Public ReadOnly Property DisplayColumns As C1DataColumnCollection

        Friend Sub New(ByVal oGrid As C1TrueDBGrid)
            Rows = New RowCollection(oGrid)
            DisplayColumns = oGrid.Columns
        End Sub
    End Class

    Public Class RowCollection
        Private ReadOnly oGrid As C1TrueDBGrid

        Friend Sub New(ByVal oGrid As C1TrueDBGrid)
            Me.oGrid = oGrid
        End Sub

        ''' <summary>The rows shown, the add-new row included.</summary>
        Public ReadOnly Property Count As Integer
            Get
                Return oGrid.RowTotal
            End Get
        End Property

        ''' <summary>Empties the grid: the row being edited is dropped and the bound table cleared.</summary>
        Public Sub Clear()
            oGrid.ClearRows()
        End Sub
    End Class

    Public Class Style
        Public Property Font As Font = New Font(Control.DefaultFont.FontFamily, 12)
    End Class

    Public Class PreviewInfo
        ''' <summary>
        ''' This stub keeps Location and Size but never reads them; the preview dialog opens at its
        ''' own default place and size. The ComponentOne grid opens its preview window at this
        ''' location and size.
        ''' </summary>
        Public Property Location As Point
        Public Property Size As Size
        Public Property ZoomFactor As Double = 75
    End Class

    ''' <summary>Prints the grid's visible columns and its rows, with a page header and footer.</summary>
    Public Class PrintInfo
        Private ReadOnly oGrid As C1TrueDBGrid
        Private iNextRow, iPage As Integer

        Friend Sub New(ByVal oGrid As C1TrueDBGrid)
            Me.oGrid = oGrid
        End Sub

        Public Property PageSettings As PageSettings
        Public ReadOnly Property PageHeaderStyle As New Style
        Public Property PageHeader As String = ""
        ''' <summary>Footer text; \p becomes the page number.</summary>
        Public Property PageFooter As String = ""
        Public Property RepeatColumnHeaders As Boolean
        ''' <summary>
        ''' This stub keeps UseGridColors but never reads it: pages are always printed in black on
        ''' white. The ComponentOne grid prints with the grid's own colours when this is True.
        ''' </summary>
        Public Property UseGridColors As Boolean

        Public Sub PrintPreview()
            Using oDoc As New PrintDocument, oDialog As New PrintPreviewDialog
                If PageSettings IsNot Nothing Then oDoc.DefaultPageSettings = PageSettings
                AddHandler oDoc.BeginPrint, Sub(s, e)
                                                iNextRow = 0
                                                iPage = 0
                                            End Sub
                AddHandler oDoc.PrintPage, AddressOf PrintPage
                oDialog.Document = oDoc
                oDialog.PrintPreviewControl.Zoom = oGrid.PreviewInfo.ZoomFactor / 100
                oDialog.ShowDialog()
            End Using
        End Sub

        Private Sub PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
            Dim g As Graphics = e.Graphics
            Dim r As Rectangle = e.MarginBounds
            Dim oFont As Font = oGrid.Font
            Dim fLine As Single = oFont.GetHeight(g) + 4
            Dim y As Single = r.Top
            Dim aColumns As New List(Of C1DataColumn)
            Dim fTotal As Single = 0
            For Each oColumn As C1DataColumn In oGrid.Columns
                If oColumn.Visible Then aColumns.Add(oColumn) : fTotal += oColumn.GridColumn.Width
            Next
            Dim fScale As Single = If(fTotal > r.Width, r.Width / fTotal, 1)
            Dim oFormat As New StringFormat With {.Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap}
            iPage += 1
            g.DrawString(PageHeader, PageHeaderStyle.Font, Brushes.Black, r.Left, y)
            y += PageHeaderStyle.Font.GetHeight(g) + fLine / 2
            If RepeatColumnHeaders OrElse iPage = 1 Then
                Using oBold As New Font(oFont, FontStyle.Bold)
                    PrintLine(g, aColumns, fScale, r.Left, y, fLine, oBold, oFormat, -1)
                End Using
                y += fLine
                g.DrawLine(Pens.Black, r.Left, y - 2, r.Right, y - 2)
            End If
            While iNextRow < oGrid.ListCount AndAlso y + 2 * fLine <= r.Bottom
                PrintLine(g, aColumns, fScale, r.Left, y, fLine, oFont, oFormat, iNextRow)
                y += fLine
                iNextRow += 1
            End While
            ' Only \p is replaced here, by this page's number, and every other code is printed as
            ' typed; PageHeader above gets no replacement at all. In the ComponentOne grid, \P
            ' also becomes the page count, and \t splits the text into left, centre and right
            ' parts.
            g.DrawString(PageFooter.Replace("\p", iPage.ToString()), oFont, Brushes.Black, r.Left, r.Bottom - fLine)
            e.HasMorePages = iNextRow < oGrid.ListCount
        End Sub

        ''' <summary>One line of cells, or of captions when iRow is -1.</summary>
        Private Sub PrintLine(ByVal g As Graphics, ByVal aColumns As List(Of C1DataColumn), ByVal fScale As Single, ByVal x As Single, ByVal y As Single,
                              ByVal fLine As Single, ByVal oFont As Font, ByVal oFormat As StringFormat, ByVal iRow As Integer)
            For Each oColumn As C1DataColumn In aColumns
                Dim fWidth As Single = oColumn.GridColumn.Width * fScale
                Dim sText As String = If(iRow < 0, oColumn.Caption, oGrid.CellText(iRow, oColumn))
                g.DrawString(sText, oFont, Brushes.Black, New RectangleF(x, y, fWidth - 4, fLine), oFormat)
                x += fWidth
            Next
        End Sub
    End Class

    ''' <summary>
    ''' The data-bound grid of every list and of the patient record.
    ''' </summary>
    Public Class C1TrueDBGrid
        Inherits DataGridView

        Public Event OnAddNew(ByVal sender As Object, ByVal e As EventArgs)
        Public Event BeforeColEdit(ByVal sender As Object, ByVal e As BeforeColEditEventArgs)
        Public Event BeforeInsert(ByVal sender As Object, ByVal e As CancelEventArgs)
        Public Event BeforeUpdate(ByVal sender As Object, ByVal e As CancelEventArgs)
        Public Event SelChange(ByVal sender As Object, ByVal e As CancelEventArgs)
        Public Event RowColChange(ByVal sender As Object, ByVal e As RowColChangeEventArgs)
        Public Event FilterChange(ByVal sender As Object, ByVal e As EventArgs)
        Public Event FormatText(ByVal sender As Object, ByVal e As FormatTextEventArgs)

        Private ReadOnly oColumns As New C1DataColumnCollection
        Private ReadOnly oSelectedRows As SelectedRowCollection
        Private oDataSource As Object
        Private sDataMember As String = ""
        Private oList As IBindingList
        Private sLayout As String = ""
        ' The list view the column types were taken from (a BindingSource gets its view late).
        Private oTypedView As DataView
        Private ReadOnly aFilterBoxes As New List(Of TextBox)
        ' iRow is the current row (the add-new row is ListCount); iInternal > 0 while this class moves
        ' the DataGridView itself, so those moves are not taken as the user's.
        Private iRow As Integer = -1
        Private iInternal As Integer
        ' The row being edited or added, and whether the user has changed it.
        Private drvPending As DataRowView
        Private bDirty, bAdding As Boolean
        ' Current row and selection last reported to the program, to raise SelChange only on a change.
        Private iReportedRow As Integer = -1
        Private aReportedRows As New List(Of Integer)
        Private sCaption As String = ""
        Private bFilterBar, bAllowAddNew As Boolean
        Private eMultiSelect As MultiSelectEnum = MultiSelectEnum.Extended

        Public Sub New()
            oSelectedRows = New SelectedRowCollection(Me)
            Splits.Add(New Split(Me))
            PrintInfo = New PrintInfo(Me)
            VirtualMode = True
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
            ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            RowHeadersWidth = 24
            ' In this stub, alternate rows are always shaded, whatever AlternatingRows holds. In
            ' the ComponentOne grid, alternate rows are shaded only while AlternatingRows is True,
            ' and it is False by default.
            AlternatingRowsDefaultCellStyle.BackColor = Color.FromArgb(236, 242, 250)
            SyncHeader()
        End Sub

        Public ReadOnly Property Splits As New List(Of Split)
        Public ReadOnly Property Images As New List(Of Image)
        Public ReadOnly Property PreviewInfo As New PreviewInfo
        Public ReadOnly Property PrintInfo As PrintInfo
        ''' <summary>
        ''' This stub keeps AllowFilter but never reads it. Typing in a filter bar box only stores
        ''' FilterText and raises FilterChange, so nothing filters the bound list unless a
        ''' FilterChange handler does. The ComponentOne grid, with AllowFilter True, filters the
        ''' bound data from the filter bar by itself.
        ''' </summary>
        Public Property AllowFilter As Boolean = True
        Public Property AlternatingRows As Boolean
        ''' <summary>The last visible column fills the grid's width (taken when the layout is applied).</summary>
        Public Property ExtendRightColumn As Boolean
        Public Property GroupByCaption As String = ""
        ''' <summary>
        ''' This stub accepts LinesPerRow but never uses it, so every row is one text line high. In
        ''' the ComponentOne grid, this value makes each record that many lines tall.
        ''' </summary>
        Public Property LinesPerRow As Integer = 1
        Public Property VisualStyle As VisualStyle

        Public Shadows ReadOnly Property Columns As C1DataColumnCollection
            Get
                Return oColumns
            End Get
        End Property

        Public Shadows ReadOnly Property SelectedRows As SelectedRowCollection
            Get
                Return oSelectedRows
            End Get
        End Property

        Public Property Caption As String
            Get
                Return sCaption
            End Get
            Set(ByVal value As String)
                sCaption = If(value, "")
                SyncHeader()
            End Set
        End Property

        Public Property FilterBar As Boolean
            Get
                Return bFilterBar
            End Get
            Set(ByVal value As Boolean)
                bFilterBar = value
                SyncColumns()
            End Set
        End Property

        Public Property AllowAddNew As Boolean
            Get
                Return bAllowAddNew
            End Get
            Set(ByVal value As Boolean)
                bAllowAddNew = value
                SyncView()
            End Set
        End Property

        Public Property AllowUpdate As Boolean
            Get
                Return Not [ReadOnly]
            End Get
            Set(ByVal value As Boolean)
                [ReadOnly] = Not value
            End Set
        End Property

        Public Shadows Property MultiSelect As MultiSelectEnum
            Get
                Return eMultiSelect
            End Get
            Set(ByVal value As MultiSelectEnum)
                eMultiSelect = value
                MyBase.MultiSelect = (value <> MultiSelectEnum.None)
            End Set
        End Property

        Public Shadows Property DataSource As Object
            Get
                Return oDataSource
            End Get
            Set(ByVal value As Object)
                oDataSource = value
                Bind()
            End Set
        End Property

        Public Shadows Property DataMember As String
            Get
                Return sDataMember
            End Get
            Set(ByVal value As String)
                sDataMember = If(value, "")
                Bind()
            End Set
        End Property

        ''' <summary>The column layout (see the file header); setting it replaces the columns.</summary>
        Public Property PropBag As String
            Get
                Return sLayout
            End Get
            Set(ByVal value As String)
                If value <> "" Then ApplyLayout(value)
            End Set
        End Property

        Public Sub LoadLayout(ByVal sPath As String)
            ApplyLayout(File.ReadAllText(sPath))
        End Sub

        ''' <summary>The current row: a position in the bound list (ListCount on the add-new row).</summary>
        Public Property Row As Integer
            Get
                Return iRow
            End Get
            Set(ByVal value As Integer)
                If drvPending IsNot Nothing AndAlso value <> iRow Then FinishPending(bDirty)
                iRow = value
                SyncView()
            End Set
        End Property

        ''' <summary>The current row's position in the bound list, -1 when there is none.</summary>
        Public ReadOnly Property Bookmark As Integer
            Get
                Return If(iRow >= 0 AndAlso iRow < ListCount, iRow, -1)
            End Get
        End Property

        ''' <summary>True while the row being edited holds changes; False drops them.</summary>
        Public Property DataChanged As Boolean
            Get
                Return drvPending IsNot Nothing AndAlso bDirty
            End Get
            Set(ByVal value As Boolean)
                If Not value AndAlso drvPending IsNot Nothing Then
                    iInternal += 1
                    CancelEdit()
                    iInternal -= 1
                    FinishPending(False)
                End If
            End Set
        End Property

        ''' <summary>Whether a cell is being edited; False ends the edit, keeping the typed value.</summary>
        Public Property EditActive As Boolean
            Get
                Return IsCurrentCellInEditMode
            End Get
            Set(ByVal value As Boolean)
                iInternal += 1
                If value Then BeginEdit(True) Else EndEdit()
                iInternal -= 1
            End Set
        End Property

        ''' <summary>
        ''' The stored value (not the shown text; DBNull for null) of a row's column, found by caption
        ''' or DataField (or a field of the list the layout does not show).
        ''' </summary>
        Default Public Shadows Property Item(ByVal iListRow As Integer, ByVal sKey As String) As Object
            Get
                If iListRow < 0 OrElse iListRow >= ListCount Then Return DBNull.Value
                Return CType(oList(iListRow), DataRowView)(Field(sKey))
            End Get
            Set(ByVal value As Object)
                CType(oList(iListRow), DataRowView)(Field(sKey)) = If(value, DBNull.Value)
                Invalidate()
            End Set
        End Property

        Private Function Field(ByVal sKey As String) As String
            Dim oColumn As C1DataColumn = oColumns.Find(sKey)
            Return If(oColumn Is Nothing, sKey, oColumn.DataField)
        End Function

        Friend ReadOnly Property ListCount As Integer
            Get
                Return If(oList Is Nothing, 0, oList.Count)
            End Get
        End Property

        Friend ReadOnly Property RowTotal As Integer
            Get
                Return ListCount + If(bAllowAddNew AndAlso oList IsNot Nothing, 1, 0)
            End Get
        End Property

        Private ReadOnly Property View As DataView
            Get
                Dim oBindingSource As BindingSource = TryCast(oList, BindingSource)
                Return TryCast(If(oBindingSource Is Nothing, oList, oBindingSource.List), DataView)
            End Get
        End Property

#Region " Binding and layout "

        Private Sub Bind()
            If oList IsNot Nothing Then RemoveHandler oList.ListChanged, AddressOf List_ListChanged
            drvPending = Nothing
            bDirty = False
            oList = Nothing
            If oDataSource IsNot Nothing Then oList = TryCast(ListBindingHelper.GetList(oDataSource, sDataMember), IBindingList)
            ' Only a DataView or a BindingSource is bound. A DataTable also works, because
            ' ListBindingHelper.GetList turns it into its default DataView. Any other list leaves
            ' the grid with no rows and, without a layout, no columns, whereas the ComponentOne
            ' grid binds to other lists as well.
            If Not (TypeOf oList Is BindingSource OrElse TypeOf oList Is DataView) Then oList = Nothing
            If oList IsNot Nothing Then AddHandler oList.ListChanged, AddressOf List_ListChanged
            oSelectedRows.Clear()
            iRow = If(RowTotal > 0, 0, -1)
            SyncColumns()
        End Sub

        Private Sub ApplyLayout(ByVal sXml As String)
            Dim oDoc As New XmlDocument
            oDoc.LoadXml(sXml)
            oColumns.Clear()
            For Each oNode As XmlElement In oDoc.DocumentElement.SelectNodes("Column")
                Dim oColumn As New C1DataColumn(Me) With {.Caption = oNode.GetAttribute("Caption"), .DataField = oNode.GetAttribute("DataField")}
                If oNode.HasAttribute("Width") Then oColumn.Width = CInt(oNode.GetAttribute("Width"))
                oColumn.Format = oNode.GetAttribute("Format")
                oColumn.RaiseFormatText = (oNode.GetAttribute("FormatText") = "True")
                If oNode.GetAttribute("Visible") = "False" Then oColumn.Visible = False
                oColumns.Add(oColumn)
            Next
            sLayout = sXml
            SyncColumns()
        End Sub

        ''' <summary>
        ''' Builds the DataGridView columns and the filter bar boxes from the grid's columns (without a
        ''' layout, one column for each field of the list).
        ''' </summary>
        Private Sub SyncColumns()
            If sLayout = "" Then
                oColumns.Clear()
                If View IsNot Nothing Then
                    For Each oTableColumn As DataColumn In View.Table.Columns
                        oColumns.Add(New C1DataColumn(Me) With {.Caption = oTableColumn.ColumnName, .DataField = oTableColumn.ColumnName})
                    Next
                End If
            End If
            iInternal += 1
            Try
                MyBase.Rows.Clear()
                MyBase.Columns.Clear()
                For Each oBox As TextBox In aFilterBoxes
                    Controls.Remove(oBox)
                    oBox.Dispose()
                Next
                aFilterBoxes.Clear()
                Dim oLast As DataGridViewColumn = Nothing
                oTypedView = View
                For Each oColumn As C1DataColumn In oColumns
                    Dim oType As Type = Nothing
                    If View IsNot Nothing AndAlso View.Table.Columns.Contains(oColumn.DataField) Then oType = View.Table.Columns(oColumn.DataField).DataType
                    Dim oGridColumn As DataGridViewColumn
                    If oType Is GetType(Boolean) Then
                        oGridColumn = New DataGridViewCheckBoxColumn
                    Else
                        oGridColumn = New DataGridViewColumn(New C1Cell)
                    End If
                    oGridColumn.HeaderText = oColumn.Caption
                    oGridColumn.Name = oColumn.Caption
                    oGridColumn.Width = oColumn.Width
                    oGridColumn.Visible = oColumn.Visible
                    oGridColumn.SortMode = DataGridViewColumnSortMode.NotSortable
                    oGridColumn.Tag = oColumn
                    oColumn.GridColumn = oGridColumn
                    MyBase.Columns.Add(oGridColumn)
                    If oColumn.Visible Then oLast = oGridColumn
                    If bFilterBar Then
                        Dim oBox As New TextBox With {.Name = oColumn.Caption, .Tag = oColumn, .Text = oColumn.FilterText, .BorderStyle = BorderStyle.FixedSingle}
                        AddHandler oBox.TextChanged, AddressOf FilterBox_TextChanged
                        aFilterBoxes.Add(oBox)
                        Controls.Add(oBox)
                    End If
                Next
                If ExtendRightColumn AndAlso oLast IsNot Nothing Then oLast.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Finally
                iInternal -= 1
            End Try
            SyncHeader()
            SyncView()
        End Sub

        ''' <summary>Brings the DataGridView's rows, current cell and selection in line with the list.</summary>
        Private Sub SyncView()
            iInternal += 1
            Try
                Dim iTotal As Integer = If(MyBase.Columns.Count = 0, 0, RowTotal)
                If iTotal = 0 Then MyBase.Rows.Clear() Else RowCount = iTotal
                If iRow >= iTotal Then iRow = iTotal - 1
                Dim iColumn As Integer = CurrentCellAddress.X
                If iColumn < 0 OrElse Not MyBase.Columns(iColumn).Visible Then
                    Dim oFirst As DataGridViewColumn = MyBase.Columns.GetFirstColumn(DataGridViewElementStates.Visible)
                    iColumn = If(oFirst Is Nothing, -1, oFirst.Index)
                End If
                If iRow >= 0 AndAlso iColumn >= 0 Then
                    CurrentCell = MyBase.Rows(iRow).Cells(iColumn)
                ElseIf iRow < 0 Then
                    CurrentCell = Nothing
                End If
                iReportedRow = iRow
                ShowSelection()
                PerformLayout()
                Invalidate()
            Finally
                iInternal -= 1
            End Try
        End Sub

        ''' <summary>Highlights SelectedRows.</summary>
        Friend Sub ShowSelection()
            iInternal += 1
            Try
                ClearSelection()
                For Each i As Integer In oSelectedRows
                    If i < MyBase.Rows.Count Then MyBase.Rows(i).Selected = True
                Next
                aReportedRows = New List(Of Integer)(oSelectedRows)
            Finally
                iInternal -= 1
            End Try
        End Sub

        Friend Sub ShowColumn(ByVal oColumn As C1DataColumn)
            If oColumn.GridColumn Is Nothing Then Return
            iInternal += 1
            oColumn.GridColumn.Visible = oColumn.Visible
            iInternal -= 1
            PlaceFilterBar()
        End Sub

        Private Sub List_ListChanged(ByVal sender As Object, ByVal e As ListChangedEventArgs)
            If bAdding Then Return
            Select Case e.ListChangedType
                Case ListChangedType.Reset
                    iRow = If(RowTotal > 0, 0, -1)
                    oSelectedRows.Clear()
                Case ListChangedType.ItemAdded
                    If iRow < 0 Then
                        iRow = 0
                    ElseIf e.NewIndex <= iRow Then
                        iRow += 1
                    End If
                Case ListChangedType.ItemDeleted
                    If e.NewIndex < iRow Then iRow -= 1
                    oSelectedRows.Clear()
            End Select
            ' A reload (the table cleared) takes away the row being edited.
            If drvPending IsNot Nothing AndAlso oList.IndexOf(drvPending) < 0 Then
                drvPending = Nothing
                bDirty = False
            End If
            If View IsNot oTypedView Then SyncColumns() Else SyncView()
        End Sub

        ''' <summary>Drops the row being edited and clears the bound table.</summary>
        Friend Sub ClearRows()
            If drvPending IsNot Nothing Then DataChanged = False
            If View IsNot Nothing Then View.Table.Clear()
        End Sub

        ''' <summary>The text shown for a cell: translated, formatted, then passed through FormatText.</summary>
        Friend Function CellText(ByVal iListRow As Integer, ByVal oColumn As C1DataColumn) As String
            Dim oValue As Object = If(oColumn.DataField = "", DBNull.Value, Me(iListRow, oColumn.DataField))
            Dim sText As String
            If oColumn.ValueItems.Translate Then
                sText = oColumn.ValueItems.Display(oValue)
            ElseIf oValue Is DBNull.Value Then
                sText = ""
            ElseIf oColumn.Format <> "" AndAlso TypeOf oValue Is IFormattable Then
                sText = CType(oValue, IFormattable).ToString(oColumn.Format, Nothing)
            Else
                sText = CStr(oValue)
            End If
            If oColumn.RaiseFormatText Then
                Dim e As New FormatTextEventArgs(iListRow, oColumn, sText)
                RaiseEvent FormatText(Me, e)
                sText = e.Value
            End If
            Return sText
        End Function

#End Region

#Region " The row being edited "

        ''' <summary>Ends the row being edited: committed to the list, or dropped.</summary>
        Private Sub FinishPending(ByVal bCommit As Boolean)
            Dim drv As DataRowView = drvPending
            drvPending = Nothing
            bDirty = False
            If bCommit Then drv.EndEdit() Else drv.CancelEdit()
            SyncView()
        End Sub

        ''' <summary>
        ''' Before the user leaves the row being edited: a changed row raises BeforeUpdate and is then
        ''' committed (Cancel keeps the user on the row); an unchanged one is dropped.
        ''' </summary>
        Private Function EndRow() As Boolean
            If drvPending Is Nothing Then Return True
            iInternal += 1
            EndEdit()
            iInternal -= 1
            If drvPending Is Nothing Then Return True
            If Not bDirty Then
                FinishPending(False)
                Return True
            End If
            Dim e As New CancelEventArgs
            RaiseEvent BeforeUpdate(Me, e)
            If e.Cancel Then Return False
            If drvPending IsNot Nothing Then FinishPending(True)
            Return True
        End Function

        Protected Overrides Function SetCurrentCellAddressCore(ByVal columnIndex As Integer, ByVal rowIndex As Integer, ByVal setAnchorCellAddress As Boolean,
                                                               ByVal validateCurrentCell As Boolean, ByVal throughMouseClick As Boolean) As Boolean
            If iInternal > 0 Then Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
            Dim iOldColumn As Integer = CurrentCellAddress.X
            Dim iOldRow As Integer = iRow
            If rowIndex <> iRow AndAlso Not EndRow() Then Return False
            If rowIndex >= MyBase.Rows.Count Then Return False
            If Not MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick) Then Return False
            iRow = rowIndex
            If iRow <> iOldRow OrElse columnIndex <> iOldColumn Then RaiseEvent RowColChange(Me, New RowColChangeEventArgs)
            Return True
        End Function

        Protected Overrides Sub OnSelectionChanged(ByVal e As EventArgs)
            MyBase.OnSelectionChanged(e)
            If iInternal > 0 Then Return
            Dim aRows As New List(Of Integer)
            For Each oRow As DataGridViewRow In MyBase.SelectedRows
                If oRow.Index < ListCount Then aRows.Add(oRow.Index)
            Next
            aRows.Sort()
            ' Moving the current row clears the selection before selecting the new row: only the end
            ' of that counts. Without multi-select only the current row matters.
            If aRows.Count = 0 AndAlso Bookmark >= 0 Then Return
            If eMultiSelect = MultiSelectEnum.None Then aRows = aReportedRows
            Dim bSame As Boolean = (iRow = iReportedRow AndAlso aRows.Count = aReportedRows.Count)
            For i As Integer = 0 To aRows.Count - 1
                If bSame AndAlso aRows(i) <> aReportedRows(i) Then bSame = False
            Next
            If bSame Then Return
            iReportedRow = iRow
            aReportedRows = aRows
            Dim a As New CancelEventArgs
            RaiseEvent SelChange(Me, a)
            If Not a.Cancel AndAlso eMultiSelect <> MultiSelectEnum.None Then
                oSelectedRows.Clear()
                oSelectedRows.AddRange(aRows)
                ShowSelection()
            End If
        End Sub

        Protected Overrides Sub OnCellBeginEdit(ByVal e As DataGridViewCellCancelEventArgs)
            MyBase.OnCellBeginEdit(e)
            If e.Cancel OrElse iInternal > 0 Then Return
            Dim a As New BeforeColEditEventArgs(oColumns(e.ColumnIndex))
            RaiseEvent BeforeColEdit(Me, a)
            If a.Cancel Then
                e.Cancel = True
            ElseIf e.RowIndex >= ListCount Then
                Dim b As New CancelEventArgs
                RaiseEvent BeforeInsert(Me, b)
                If b.Cancel Then
                    e.Cancel = True
                    Return
                End If
                bAdding = True
                Dim drv As DataRowView = CType(oList.AddNew(), DataRowView)
                bAdding = False
                drvPending = drv
                iRow = oList.IndexOf(drv)
                SyncView()
                RaiseEvent OnAddNew(Me, EventArgs.Empty)
            ElseIf drvPending Is Nothing Then
                drvPending = CType(oList(e.RowIndex), DataRowView)
                drvPending.BeginEdit()
            End If
        End Sub

        Protected Overrides Sub OnCellValueNeeded(ByVal e As DataGridViewCellValueEventArgs)
            MyBase.OnCellValueNeeded(e)
            If e.RowIndex >= ListCount Then Return
            Dim oColumn As C1DataColumn = oColumns(e.ColumnIndex)
            If TypeOf oColumn.GridColumn Is DataGridViewCheckBoxColumn Then
                Dim oValue As Object = Me(e.RowIndex, oColumn.DataField)
                e.Value = TypeOf oValue Is Boolean AndAlso CBool(oValue)
            Else
                e.Value = CellText(e.RowIndex, oColumn)
            End If
        End Sub

        Protected Overrides Sub OnCellValuePushed(ByVal e As DataGridViewCellValueEventArgs)
            MyBase.OnCellValuePushed(e)
            Dim oColumn As C1DataColumn = oColumns(e.ColumnIndex)
            If e.RowIndex >= ListCount OrElse oColumn.DataField = "" Then Return
            Dim oValue As Object = e.Value
            If TypeOf oValue Is String Then
                If CStr(oValue) = CellText(e.RowIndex, oColumn) Then Return
                If oColumn.ValueItems.Translate Then oValue = oColumn.ValueItems.Lookup(CStr(oValue))
            End If
            Dim oType As Type = View.Table.Columns(oColumn.DataField).DataType
            If drvPending Is Nothing Then
                drvPending = CType(oList(e.RowIndex), DataRowView)
                drvPending.BeginEdit()
            End If
            ' A text the column cannot hold (not a date, too long...) is not taken: the cell shows the
            ' stored value again.
            Try
                oValue = If(oValue Is Nothing OrElse CStr(oValue) = "" AndAlso oType IsNot GetType(String), DBNull.Value, Convert.ChangeType(oValue, oType, CultureInfo.CurrentCulture))
                If oValue.Equals(Me(e.RowIndex, oColumn.DataField)) Then Return
                Me(e.RowIndex, oColumn.DataField) = oValue
                bDirty = True
            Catch ex As Exception
                InvalidateRow(e.RowIndex)
            End Try
        End Sub

        Protected Overrides Sub OnValidating(ByVal e As System.ComponentModel.CancelEventArgs)
            MyBase.OnValidating(e)
            If Not e.Cancel AndAlso iInternal = 0 AndAlso Not EndRow() Then e.Cancel = True
        End Sub

        ' A right click only opens the context menu: the current row and the selection stay.
        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            If e.Button <> MouseButtons.Right Then MyBase.OnMouseDown(e)
        End Sub

        ' Under Mono the grid keeps the focus while a cell is edited and hands each key to the editor
        ' as well: Up and Down have already changed a drop-down's item, so they don't move the row.
        Protected Overrides Function ProcessDataGridViewKey(ByVal e As KeyEventArgs) As Boolean
            If TypeOf EditingControl Is ValueItemEditor AndAlso (e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down) Then Return True
            Return MyBase.ProcessDataGridViewKey(e)
        End Function

        ' Creating the window, joining a form and being disposed move the DataGridView's current cell
        ' by itself.
        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            iInternal += 1
            MyBase.OnHandleCreated(e)
            iInternal -= 1
            SyncView()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            iInternal += 1
            MyBase.Dispose(disposing)
        End Sub

        Protected Overrides Sub OnBindingContextChanged(ByVal e As EventArgs)
            iInternal += 1
            MyBase.OnBindingContextChanged(e)
            iInternal -= 1
            SyncView()
        End Sub

#End Region

#Region " Caption, headers and filter bar "

        Private ReadOnly Property BandHeight As Integer
            Get
                Return Font.Height + 8
            End Get
        End Property

        ''' <summary>The header area holds the caption band, the column captions and the filter bar.</summary>
        Private Sub SyncHeader()
            ColumnHeadersHeight = BandHeight * (1 + If(sCaption = "", 0, 1) + If(bFilterBar, 1, 0))
            PlaceFilterBar()
            Invalidate()
        End Sub

        Private Sub PlaceFilterBar()
            Dim y As Integer = BandHeight * If(sCaption = "", 1, 2)
            For Each oBox As TextBox In aFilterBoxes
                Dim oColumn As C1DataColumn = CType(oBox.Tag, C1DataColumn)
                Dim r As Rectangle = If(oColumn.Visible, GetColumnDisplayRectangle(oColumn.GridColumn.Index, False), Rectangle.Empty)
                oBox.Visible = r.Width > 0
                oBox.SetBounds(r.X, y, r.Width, BandHeight)
            Next
        End Sub

        Private Sub FilterBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
            CType(CType(sender, TextBox).Tag, C1DataColumn).FilterText = CType(sender, TextBox).Text
            RaiseEvent FilterChange(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnCellPainting(ByVal e As DataGridViewCellPaintingEventArgs)
            MyBase.OnCellPainting(e)
            If e.RowIndex <> -1 OrElse e.ColumnIndex < 0 OrElse e.Handled Then Return
            e.PaintBackground(e.CellBounds, False)
            Dim r As New Rectangle(e.CellBounds.X, e.CellBounds.Y + If(sCaption = "", 0, BandHeight), e.CellBounds.Width, BandHeight)
            TextRenderer.DrawText(e.Graphics, CStr(e.FormattedValue), Font, r, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            e.Handled = True
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If sCaption = "" Then Return
            Dim r As New Rectangle(0, 0, ClientSize.Width, BandHeight)
            e.Graphics.FillRectangle(SystemBrushes.ActiveCaption, r)
            TextRenderer.DrawText(e.Graphics, sCaption, Font, r, SystemColors.ActiveCaptionText, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub

        Protected Overrides Sub OnColumnWidthChanged(ByVal e As DataGridViewColumnEventArgs)
            MyBase.OnColumnWidthChanged(e)
            PlaceFilterBar()
        End Sub

        Protected Overrides Sub OnScroll(ByVal e As ScrollEventArgs)
            MyBase.OnScroll(e)
            PlaceFilterBar()
        End Sub

        Protected Overrides Sub OnSizeChanged(ByVal e As EventArgs)
            MyBase.OnSizeChanged(e)
            PlaceFilterBar()
        End Sub

#End Region

    End Class

    ''' <summary>A text cell; in a column whose ValueItems translate, it edits with a drop-down of the descriptions.</summary>
    Friend Class C1Cell
        Inherits DataGridViewTextBoxCell

        Public Overrides ReadOnly Property EditType As Type
            Get
                If OwningColumn IsNot Nothing AndAlso CType(OwningColumn.Tag, C1DataColumn).ValueItems.Translate Then Return GetType(ValueItemEditor)
                Return MyBase.EditType
            End Get
        End Property

        Public Overrides Sub InitializeEditingControl(ByVal rowIndex As Integer, ByVal initialFormattedValue As Object, ByVal dataGridViewCellStyle As DataGridViewCellStyle)
            Dim oEditor As ValueItemEditor = TryCast(DataGridView.EditingControl, ValueItemEditor)
            If oEditor Is Nothing Then
                MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
                Return
            End If
            oEditor.Items.Clear()
            For Each oItem As ValueItem In CType(OwningColumn.Tag, C1DataColumn).ValueItems.Values
                oEditor.Items.Add(Convert.ToString(oItem.DisplayValue))
            Next
            oEditor.SelectedIndex = oEditor.Items.IndexOf(CStr(initialFormattedValue))
            oEditor.EditingControlValueChanged = False
        End Sub
    End Class

    ''' <summary>The drop-down list that edits a translated cell.</summary>
    Friend Class ValueItemEditor
        Inherits ComboBox
        Implements IDataGridViewEditingControl

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
        End Sub

        Public Property EditingControlDataGridView As DataGridView Implements IDataGridViewEditingControl.EditingControlDataGridView
        Public Property EditingControlRowIndex As Integer Implements IDataGridViewEditingControl.EditingControlRowIndex
        Public Property EditingControlValueChanged As Boolean Implements IDataGridViewEditingControl.EditingControlValueChanged

        Public Property EditingControlFormattedValue As Object Implements IDataGridViewEditingControl.EditingControlFormattedValue
            Get
                Return Text
            End Get
            Set(ByVal value As Object)
                SelectedIndex = Items.IndexOf(CStr(value))
            End Set
        End Property

        Public ReadOnly Property EditingPanelCursor As Cursor Implements IDataGridViewEditingControl.EditingPanelCursor
            Get
                Return Cursors.Default
            End Get
        End Property

        Public ReadOnly Property RepositionEditingControlOnValueChange As Boolean Implements IDataGridViewEditingControl.RepositionEditingControlOnValueChange
            Get
                Return False
            End Get
        End Property

        Public Sub ApplyCellStyleToEditingControl(ByVal dataGridViewCellStyle As DataGridViewCellStyle) Implements IDataGridViewEditingControl.ApplyCellStyleToEditingControl
            Font = dataGridViewCellStyle.Font
        End Sub

        Public Function EditingControlWantsInputKey(ByVal keyData As Keys, ByVal dataGridViewWantsInputKey As Boolean) As Boolean Implements IDataGridViewEditingControl.EditingControlWantsInputKey
            Select Case keyData And Keys.KeyCode
                Case Keys.Up, Keys.Down, Keys.F4
                    Return True
            End Select
            Return Not dataGridViewWantsInputKey
        End Function

        Public Function GetEditingControlFormattedValue(ByVal context As DataGridViewDataErrorContexts) As Object Implements IDataGridViewEditingControl.GetEditingControlFormattedValue
            Return Text
        End Function

        Public Sub PrepareEditingControlForEdit(ByVal selectAll As Boolean) Implements IDataGridViewEditingControl.PrepareEditingControlForEdit
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            EditingControlValueChanged = True
            If EditingControlDataGridView IsNot Nothing Then EditingControlDataGridView.NotifyCurrentCellDirty(True)
        End Sub
    End Class

End Namespace
