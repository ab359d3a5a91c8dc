' Stand-in for the ObjectListView control (BrightIdeasSoftware), which no registry serves: a plain
' ListView with only the members that Form1's designer sets, kept as given.
Namespace BrightIdeasSoftware
    Public Class ObjectListView
        Inherits ListView
        Implements ISupportInitialize

        Public Enum CellEditActivateMode
            None
            SingleClick
        End Enum

        Public ReadOnly Property AllColumns As New List(Of OLVColumn)
        Public Property AlternateRowBackColor As Color
        Public Property AlwaysGroupByColumn As OLVColumn
        Public Property AlwaysGroupBySortOrder As SortOrder
        Public Property CellEditActivation As CellEditActivateMode
        Public Property HighlightBackgroundColor As Color
        Public Property HighlightForegroundColor As Color
        Public Property LastSortColumn As OLVColumn
        Public Property LastSortOrder As SortOrder

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            BeginUpdate()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            EndUpdate()
        End Sub
    End Class

    Public Class OLVColumn
        Inherits ColumnHeader

        ''' <summary>
        ''' AspectName is only stored in this stub and fills no cells, unlike ObjectListView, where
        ''' it names the model property that the column shows.
        ''' </summary>
        Public Property AspectName As String
        Public Property AspectToStringFormat As String
        Public Property FillsFreeSpace As Boolean
        Public Property IsTileViewColumn As Boolean
        Public Property MaximumWidth As Integer
        Public Property MinimumWidth As Integer
        Public Property UseInitialLetterForGroup As Boolean
    End Class
End Namespace
