' Stands in for the commercial Infragistics control suite: an editable drop-down over bound strings and a
' read-only table over a binding source, with the layout settings the forms give kept as they are set.
Namespace Win.UltraWinGrid
    Public Class UltraCombo
        Inherits ComboBox
        Implements ISupportInitialize

        Public Property CharacterCasing As CharacterCasing
        Public ReadOnly Property DisplayLayout As New UltraGridLayout
        Public Property DisplayStyle As EmbeddableElementDisplayStyle
        Public Shadows Property DataSource As Object

        ' Keeps the text as given, even where a row differs from it only in case.
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                Dim values = Items.Cast(Of Object).ToArray
                If Not values.Contains(value) Then Items.Clear()
                MyBase.Text = value
                If Items.Count = 0 Then Items.AddRange(values)
            End Set
        End Property

        ' Lists the bound values as rows, keeping the text the user typed.
        Public Sub DataBind()
            Dim typed = Text
            Items.Clear()
            If DataSource IsNot Nothing Then
                For Each value In CType(DataSource, IEnumerable)
                    Items.Add(value)
                Next
            End If
            Dim band As New UltraGridBand("", -1)
            band.Columns.Add(New UltraGridColumn("Value"))
            DisplayLayout.Bands.Clear()
            DisplayLayout.Bands.Add(band)
            Text = typed
        End Sub

        Public ReadOnly Property Rows As RowsCollection
            Get
                Dim list As New RowsCollection
                For Each value In Items
                    list.Add(New UltraGridRow(value))
                Next
                Return list
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UltraGrid
        Inherits DataGridView

        Public ReadOnly Property DisplayLayout As New UltraGridLayout
        Public Property TextRenderingMode As TextRenderingMode
        Public Property UpdateMode As UpdateMode

        Public Event DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)

        Public Sub New()
            [ReadOnly] = True
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
            AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        End Sub

        ' Column headers take the captions given to the band's columns of the same key.
        Protected Overrides Sub OnDataBindingComplete(ByVal e As DataGridViewBindingCompleteEventArgs)
            For Each band In DisplayLayout.Bands
                For Each col In band.Columns
                    If col.Header.Caption IsNot Nothing AndAlso Columns.Contains(col.Key) Then Columns(col.Key).HeaderText = col.Header.Caption
                Next
            Next
            MyBase.OnDataBindingComplete(e)
        End Sub

        Protected Overrides Sub OnCellDoubleClick(ByVal e As DataGridViewCellEventArgs)
            MyBase.OnCellDoubleClick(e)
            If e.RowIndex >= 0 Then
                RaiseEvent DoubleClickRow(Me, New DoubleClickRowEventArgs(New UltraGridRow((From c As DataGridViewCell In Rows(e.RowIndex).Cells Select c.Value).ToArray)))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' In this stub, every setting on this layout and on the group-by box, override and empty-row
    ''' settings below is only stored and changes nothing on screen, and only Bands is read, for
    ''' headers and bands. In Infragistics, these settings shape how the grid is drawn and how it
    ''' behaves.
    ''' </summary>
    Public Class UltraGridLayout
        Public Property Appearance As Appearance
        Public Property AutoFitStyle As AutoFitStyle
        Public Property BorderStyle As UIElementBorderStyle
        Public Property CaptionVisible As DefaultableBoolean
        Public ReadOnly Property GroupByBox As New GroupByBox
        Public Property MaxColScrollRegions As Integer
        Public Property MaxRowScrollRegions As Integer
        Public ReadOnly Property Override As New UltraGridOverride
        Public Property ScrollBounds As ScrollBounds
        Public Property ScrollStyle As ScrollStyle
        Public Property ViewStyleBand As ViewStyleBand
        Public Property ViewStyle As ViewStyle
        Public ReadOnly Property BandsSerializer As New List(Of UltraGridBand)
        Public ReadOnly Property EmptyRowSettings As New EmptyRowSettings

        Public ReadOnly Property Bands As List(Of UltraGridBand)
            Get
                Return BandsSerializer
            End Get
        End Property
    End Class

    Public Class GroupByBox
        Public Property Appearance As Appearance
        Public Property BandLabelAppearance As Appearance
        Public Property BorderStyle As UIElementBorderStyle
        Public Property PromptAppearance As Appearance
    End Class

    Public Class UltraGridOverride
        Public Property ActiveCellAppearance As Appearance
        Public Property ActiveRowAppearance As Appearance
        Public Property AllowRowSummaries As AllowRowSummaries
        Public Property AllowUpdate As DefaultableBoolean
        Public Property BorderStyleCell As UIElementBorderStyle
        Public Property BorderStyleRow As UIElementBorderStyle
        Public Property CardAreaAppearance As Appearance
        Public Property CellAppearance As Appearance
        Public Property CellClickAction As CellClickAction
        Public Property CellPadding As Integer
        Public Property GroupByRowAppearance As Appearance
        Public Property HeaderAppearance As Appearance
        Public Property HeaderClickAction As HeaderClickAction
        Public Property HeaderStyle As HeaderStyle
        Public Property RowAppearance As Appearance
        Public Property RowSelectors As DefaultableBoolean
        Public Property RowSizing As RowSizing
        Public Property SelectTypeCol As SelectType
        Public Property SelectTypeRow As SelectType
        Public Property TemplateAddRowAppearance As Appearance
    End Class

    Public Class EmptyRowSettings
        Public Property ShowEmptyRows As Boolean
        Public Property Style As EmptyRowStyle
    End Class

    Public Class UltraGridBand
        Public ReadOnly Property Key As String
        Public ReadOnly Property Columns As New ColumnsCollection
        Public ReadOnly Property Override As New UltraGridOverride

        ''' <summary>
        ''' In this stub, parentIndex is ignored, so a band records no parent, unlike Infragistics,
        ''' where it ties the band to its parent band.
        ''' </summary>
        Public Sub New(ByVal key As String, ByVal parentIndex As Integer)
            Me.Key = key
        End Sub
    End Class

    Public Class ColumnsCollection
        Inherits List(Of UltraGridColumn)

        Public Overloads Sub AddRange(ByVal columns As Object())
            AddRange(columns.Cast(Of UltraGridColumn))
        End Sub
    End Class

    ''' <summary>
    ''' In this stub, Width, AutoCompleteMode and the header's VisiblePosition are only stored, and
    ''' the grid fills its width with columns instead. In Infragistics, these values size, complete
    ''' and order the columns.
    ''' </summary>
    Public Class UltraGridColumn
        Public ReadOnly Property Key As String
        Public Property AutoCompleteMode As AutoCompleteMode
        Public ReadOnly Property Header As New ColumnHeader
        Public Property Width As Integer

        Public Sub New(ByVal key As String)
            Me.Key = key
        End Sub
    End Class

    Public Class ColumnHeader
        Public Property Caption As String
        Public Property VisiblePosition As Integer
    End Class

    Public Class UltraGridRow
        Public ReadOnly Property Cells As New List(Of UltraGridCell)

        Public Sub New(ByVal ParamArray values As Object())
            For Each value In values
                Cells.Add(New UltraGridCell With {.Value = value})
            Next
        End Sub
    End Class

    Public Class UltraGridCell
        Public Property Value As Object

        Public ReadOnly Property Text As String
            Get
                Return Convert.ToString(Value)
            End Get
        End Property
    End Class

    Public Class RowsCollection
        Inherits List(Of UltraGridRow)

        Public Shadows Function GetEnumerator() As RowEnumerator
            Return New RowEnumerator(Me)
        End Function
    End Class

    Public Class RowEnumerator
        Private ReadOnly _rows As List(Of UltraGridRow)
        Private _index As Integer = -1

        Friend Sub New(ByVal rows As List(Of UltraGridRow))
            _rows = rows
        End Sub

        Public Function MoveNext() As Boolean
            _index += 1
            Return _index < _rows.Count
        End Function

        Public ReadOnly Property Current As UltraGridRow
            Get
                Return _rows(_index)
            End Get
        End Property
    End Class

    Public Class DoubleClickRowEventArgs
        Inherits EventArgs

        Public ReadOnly Property Row As UltraGridRow

        Public Sub New(ByVal row As UltraGridRow)
            Me.Row = row
        End Sub
    End Class

    Public Enum AutoFitStyle
        ResizeAllColumns
    End Enum

    Public Enum AllowRowSummaries
        [True]
    End Enum

    Public Enum CellClickAction
        EditAndSelectText
    End Enum

    Public Enum HeaderClickAction
        SortMulti
    End Enum

    Public Enum ScrollBounds
        ScrollToFill
    End Enum

    Public Enum ScrollStyle
        Immediate
    End Enum

    Public Enum ViewStyleBand
        OutlookGroupBy
    End Enum

    Public Enum ViewStyle
        SingleBand
    End Enum

    Public Enum EmptyRowStyle
        PrefixWithEmptyCell
    End Enum

    Public Enum RowSizing
        Fixed
    End Enum

    Public Enum SelectType
        None
        [Single]
    End Enum

    Public Enum UpdateMode
        OnCellChange
    End Enum
End Namespace
