Option Strict On
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Assigning a new control to a WithEvents field moves the Handles-bound handlers from the old
    ''' instance to the new one. Replacing a control through its field therefore keeps its handlers,
    ''' while a control created without the field gets none.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem20 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A menu item field holds one ToolStripMenuItem, which appears only after it is added to a
    ''' strip's Items or a parent item's DropDownItems collection, and an item instance can belong
    ''' to only one such collection at a time.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem21 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem22 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem23 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GAGenerationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ContextMenuStrip opens on right-click only when it is assigned to a control's
    ''' ContextMenuStrip property, or when code calls its Show method; ContextMenuStrip2 and
    ''' ContextMenuStrip3 follow the same rule.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' Column fields only declare the columns. A column is shown only after it is added to a grid's
    ''' Columns collection.
    ''' </summary>
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A column instance can belong to at most one DataGridView, so two grids with the same layout
    ''' each need their own column objects.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStripMenuItem24 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MRCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Separators take a slot in their owning collection, so they count in item indexes and in
    ''' Items.Count, and code that finds a menu item by index must allow for them.
    ''' </summary>
    Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CalculatedRecessionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResizeColumnsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Button4 raises Click for a mouse click, for PerformClick, and when it serves as the form's
    ''' AcceptButton, so a Handles Button4.Click handler runs in each case.
    ''' </summary>
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' ToolStripMenuItem has no built-in grouping of Checked states, so items presented as
    ''' exclusive choices must clear one another in code.
    ''' </summary>
    Friend WithEvents StaticYaxisToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DynamicYaxisToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WithConstantValuesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator31 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents WithoutConstantValuesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' An item that has DropDownItems opens its submenu and still raises its own Click event.
    ''' </summary>
    Friend WithEvents LoadDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManualCreatedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreatedByGeneticAlgorithmToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator32 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveGraphToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GraphPropertiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem27 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem30 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem31 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' These fields stay Nothing until code assigns them, so using one earlier throws a
    ''' NullReferenceException.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem34 As System.Windows.Forms.ToolStripMenuItem

End Class
