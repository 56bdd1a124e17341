' Stand-in for the ObjectListView control library, which no package registry here serves.
' Own code written from this program's callers: a Details-view ListView that shows one row per
' object and one cell per column, read from the object by the column's AspectName.
Imports System.ComponentModel
Imports System.Reflection

Namespace BrightIdeasSoftware

    Public Delegate Function ImageGetterDelegate(ByVal rowObject As Object) As Object

    Public Class TextOverlay
        Public Property Text As String
    End Class

    ''' <summary>A column that reads its cell from the row object's property or field named AspectName.</summary>
    Public Class OLVColumn
        Inherits ColumnHeader

        Public Property AspectName As String
        Public Property ImageGetter As ImageGetterDelegate
        Public Property IsEditable As Boolean
        Public Property MaximumWidth As Integer = -1
        Public Property MinimumWidth As Integer = -1
        Public Property FillsFreeSpace As Boolean
        Public Property GroupWithItemCountFormat As String
        Public Property GroupWithItemCountSingularFormat As String
        Public Property HeaderTextAlign As HorizontalAlignment
        Public Property ToolTipText As String

        ''' <summary>The aspect's text, empty where the object has no member of that name.</summary>
        Public Function GetStringValue(ByVal rowObject As Object) As String
            If rowObject Is Nothing OrElse String.IsNullOrEmpty(AspectName) Then Return String.Empty
            Const flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
            Dim value As Object = Nothing
            Dim prop As PropertyInfo = rowObject.GetType().GetProperty(AspectName, flags)
            If prop IsNot Nothing AndAlso prop.GetIndexParameters().Length = 0 Then
                value = prop.GetValue(rowObject, Nothing)
            Else
                Dim field As FieldInfo = rowObject.GetType().GetField(AspectName, flags)
                If field Is Nothing Then Return String.Empty
                value = field.GetValue(rowObject)
            End If
            If value Is Nothing Then Return String.Empty
            Return value.ToString()
        End Function
    End Class

    ''' <summary>A list view that shows a collection of objects in Details view.</summary>
    Public Class ObjectListView
        Inherits ListView
        Implements ISupportInitialize

        Private ReadOnly myAllColumns As New List(Of OLVColumn)
        Private myObjects As IEnumerable

        Public Event SelectionChanged As EventHandler

        Public Sub New()
            View = View.Details
            FullRowSelect = True
        End Sub

        Public ReadOnly Property AllColumns As List(Of OLVColumn)
            Get
                Return myAllColumns
            End Get
        End Property

        Public ReadOnly Property OverlayText As New TextOverlay()
        Public Property AlternateRowBackColor As Color
        Public Property UseAlternatingBackColors As Boolean
        Public Property EmptyListMsg As String
        Public Property GroupWithItemCountFormat As String
        Public Property HasCollapsibleGroups As Boolean
        Public Property HeaderUsesThemes As Boolean
        Public Property HighlightBackgroundColor As Color
        Public Property HighlightForegroundColor As Color
        Public Property UnfocusedHighlightBackgroundColor As Color
        Public Property UnfocusedHighlightForegroundColor As Color
        Public Property UseCustomSelectionColors As Boolean
        Public Property SelectedColumnTint As Color
        Public Property ShowHeaderInAllViews As Boolean
        Public Property ShowImagesOnSubItems As Boolean

        ''' <summary>Rows are drawn by the list view itself; the setting is kept only.</summary>
        Public Shadows Property OwnerDraw As Boolean

        ''' <summary>Shows one row per object of the collection, keeping the selection where it can.</summary>
        Public Sub SetObjects(ByVal collection As IEnumerable)
            myObjects = collection
            Dim selected As IList = SelectedObjects
            BeginUpdate()
            Items.Clear()
            If collection IsNot Nothing Then
                For Each rowObject As Object In collection
                    Dim item As New ListViewItem() With {.Tag = rowObject}
                    FillItem(item)
                    Items.Add(item)
                    If selected.Contains(rowObject) Then item.Selected = True
                Next
            End If
            EndUpdate()
        End Sub

        ''' <summary>Reads again the cells of the rows that show these objects.</summary>
        Public Sub RefreshObjects(ByVal collection As IEnumerable)
            BeginUpdate()
            For Each item As ListViewItem In Items
                For Each rowObject As Object In collection
                    If rowObject Is item.Tag Then FillItem(item)
                Next
            Next
            EndUpdate()
        End Sub

        Public ReadOnly Property Objects As IEnumerable
            Get
                Return myObjects
            End Get
        End Property

        Public ReadOnly Property SelectedObjects As IList
            Get
                Dim result As New ArrayList()
                For Each item As ListViewItem In SelectedItems
                    result.Add(item.Tag)
                Next
                Return result
            End Get
        End Property

        Public ReadOnly Property SelectedObject As Object
            Get
                If SelectedItems.Count <> 1 Then Return Nothing
                Return SelectedItems(0).Tag
            End Get
        End Property

        Private Sub FillItem(ByVal item As ListViewItem)
            item.SubItems.Clear()
            For i As Integer = 0 To Columns.Count - 1
                Dim column As OLVColumn = TryCast(Columns(i), OLVColumn)
                Dim text As String = If(column Is Nothing, String.Empty, column.GetStringValue(item.Tag))
                If i = 0 Then item.Text = text Else item.SubItems.Add(text)
                If i = 0 AndAlso column IsNot Nothing AndAlso column.ImageGetter IsNot Nothing Then
                    Dim image As Object = column.ImageGetter(item.Tag)
                    If TypeOf image Is Integer Then
                        item.ImageIndex = CInt(image)
                    ElseIf image IsNot Nothing Then
                        item.ImageKey = image.ToString()
                    End If
                End If
            Next
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            RaiseEvent SelectionChanged(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The same list; the library's fast variant differs only in speed.</summary>
    Public Class FastObjectListView
        Inherits ObjectListView
    End Class

End Namespace
