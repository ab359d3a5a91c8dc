<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.listViewSimple = New BrightIdeasSoftware.ObjectListView
        Me.columnHeader11 = New BrightIdeasSoftware.OLVColumn
        Me.columnHeader12 = New BrightIdeasSoftware.OLVColumn
        Me.columnHeader13 = New BrightIdeasSoftware.OLVColumn
        Me.columnHeader14 = New BrightIdeasSoftware.OLVColumn
        Me.columnHeader15 = New BrightIdeasSoftware.OLVColumn
        Me.columnHeader16 = New BrightIdeasSoftware.OLVColumn
        Me.olvColumn34 = New BrightIdeasSoftware.OLVColumn
        CType(Me.listViewSimple, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'listViewSimple
        '
        Me.listViewSimple.AllColumns.Add(Me.columnHeader11)
        Me.listViewSimple.AllColumns.Add(Me.columnHeader12)
        Me.listViewSimple.AllColumns.Add(Me.columnHeader13)
        Me.listViewSimple.AllColumns.Add(Me.columnHeader14)
        Me.listViewSimple.AllColumns.Add(Me.columnHeader15)
        Me.listViewSimple.AllColumns.Add(Me.columnHeader16)
        Me.listViewSimple.AllColumns.Add(Me.olvColumn34)
        Me.listViewSimple.AlternateRowBackColor = System.Drawing.Color.Empty
        Me.listViewSimple.AlwaysGroupByColumn = Nothing
        Me.listViewSimple.AlwaysGroupBySortOrder = System.Windows.Forms.SortOrder.None
        Me.listViewSimple.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.listViewSimple.CellEditActivation = BrightIdeasSoftware.ObjectListView.CellEditActivateMode.SingleClick
        Me.listViewSimple.CheckBoxes = True
        Me.listViewSimple.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.columnHeader11, Me.columnHeader12, Me.columnHeader13, Me.columnHeader14, Me.columnHeader15, Me.columnHeader16, Me.olvColumn34})
        Me.listViewSimple.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listViewSimple.HideSelection = False
        Me.listViewSimple.HighlightBackgroundColor = System.Drawing.Color.Empty
        Me.listViewSimple.HighlightForegroundColor = System.Drawing.Color.Empty
        Me.listViewSimple.LastSortColumn = Nothing
        Me.listViewSimple.LastSortOrder = System.Windows.Forms.SortOrder.None
        Me.listViewSimple.Location = New System.Drawing.Point(-1, 0)
        Me.listViewSimple.Name = "listViewSimple"
        Me.listViewSimple.ShowGroups = False
        Me.listViewSimple.Size = New System.Drawing.Size(698, 446)
        Me.listViewSimple.TabIndex = 1
        Me.listViewSimple.UseCompatibleStateImageBehavior = False
        Me.listViewSimple.View = System.Windows.Forms.View.Details
        '
        'columnHeader11
        '
        Me.columnHeader11.AspectName = "Name"
        Me.columnHeader11.MaximumWidth = 200
        Me.columnHeader11.MinimumWidth = 100
        Me.columnHeader11.Text = "Person"
        Me.columnHeader11.UseInitialLetterForGroup = True
        Me.columnHeader11.Width = 140
        '
        'columnHeader12
        '
        Me.columnHeader12.AspectName = "Occupation"
        Me.columnHeader12.MaximumWidth = 180
        Me.columnHeader12.MinimumWidth = 50
        Me.columnHeader12.Text = "Occupation"
        Me.columnHeader12.Width = 112
        '
        'columnHeader13
        '
        Me.columnHeader13.AspectName = "CulinaryRating"
        Me.columnHeader13.Text = "Cooking Skill"
        Me.columnHeader13.Width = 74
        '
        'columnHeader14
        '
        Me.columnHeader14.AspectName = "YearOfBirth"
        Me.columnHeader14.MaximumWidth = 81
        Me.columnHeader14.MinimumWidth = 81
        Me.columnHeader14.Text = "Year of birth"
        Me.columnHeader14.Width = 81
        '
        'columnHeader15
        '
        Me.columnHeader15.AspectName = "BirthDate"
        Me.columnHeader15.AspectToStringFormat = "{0:d}"
        Me.columnHeader15.Text = "Birthday"
        Me.columnHeader15.Width = 121
        '
        'columnHeader16
        '
        Me.columnHeader16.AspectName = "GetRate"
        Me.columnHeader16.AspectToStringFormat = "{0:C}"
        Me.columnHeader16.Text = "Hourly Rate"
        Me.columnHeader16.Width = 93
        '
        'olvColumn34
        '
        Me.olvColumn34.AspectName = "Comments"
        Me.olvColumn34.FillsFreeSpace = True
        Me.olvColumn34.IsTileViewColumn = True
        Me.olvColumn34.MinimumWidth = 30
        Me.olvColumn34.Text = "Comments"
        Me.olvColumn34.UseInitialLetterForGroup = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(698, 445)
        Me.Controls.Add(Me.listViewSimple)
        Me.Name = "Form1"
        Me.Text = "Form1"
        CType(Me.listViewSimple, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents listViewSimple As BrightIdeasSoftware.ObjectListView
    Private WithEvents columnHeader11 As BrightIdeasSoftware.OLVColumn
    Private WithEvents columnHeader12 As BrightIdeasSoftware.OLVColumn
    Private WithEvents columnHeader13 As BrightIdeasSoftware.OLVColumn
    Private WithEvents columnHeader14 As BrightIdeasSoftware.OLVColumn
    Private WithEvents columnHeader15 As BrightIdeasSoftware.OLVColumn
    Private WithEvents columnHeader16 As BrightIdeasSoftware.OLVColumn
    Private WithEvents olvColumn34 As BrightIdeasSoftware.OLVColumn

End Class
