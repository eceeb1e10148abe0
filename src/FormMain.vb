<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring each control WithEvents lets any method with a Handles clause naming the field
    ''' receive that control's events. The handler is bound to whatever object the field currently
    ''' holds, so assigning another control moves the handlers to it, and assigning Nothing leaves
    ''' them unattached.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents GroupBox208 As System.Windows.Forms.GroupBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    ''' <summary>
    ''' No declaration here uses New, so every field is Nothing until a control is assigned to it.
    ''' Touching a member such as Text, or a grid's Rows, before that raises a
    ''' NullReferenceException.
    ''' </summary>
    Friend WithEvents TabPage15 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox209 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox49 As System.Windows.Forms.ComboBox
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents GroupBox210 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Friend access lets any code in the same assembly read or replace these controls, not only
    ''' the form itself. A replacement made from elsewhere also rebinds the Handles-clause handlers
    ''' to the new control.
    ''' </summary>
    Friend WithEvents DataGridView11 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox211 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox212 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox207 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox214 As System.Windows.Forms.GroupBox
    Friend WithEvents Label144 As System.Windows.Forms.Label
    Friend WithEvents TextBox156 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox155 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox213 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox51 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox157 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox50 As System.Windows.Forms.ComboBox
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents TextBox154 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox215 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox158 As System.Windows.Forms.TextBox
    Friend WithEvents Label148 As System.Windows.Forms.Label
    Friend WithEvents GroupBox218 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox217 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox216 As System.Windows.Forms.GroupBox
    Friend WithEvents Label149 As System.Windows.Forms.Label
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Label150 As System.Windows.Forms.Label
    Friend WithEvents GroupBox219 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox220 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox37 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Every type here is written with its full System.Windows.Forms namespace, so these
    ''' declarations compile whatever Imports the rest of the partial class uses.
    ''' </summary>
    Friend WithEvents ComboBox52 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Set when a tab of the building's results has recomputed them: the next paint of
    ''' DataGridView1 shows them once more.
    ''' </summary>
    Dim RidisegnaRisultati As Boolean
End Class
