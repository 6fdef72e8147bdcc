' Holds the designer-side declarations of a Windows Forms form: its component container, controls
' kept as Friend WithEvents fields so Handles clauses in the class can bind to their events, and
' three private string fields.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because each control field is WithEvents, assigning a new instance to it moves any
    ''' Handles-bound handlers to that instance. Friend lets other code in the same assembly reach
    ''' these controls directly.
    ''' </summary>
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckSistPrimario As System.Windows.Forms.CheckBox
    Friend WithEvents CheckIntPrimario As System.Windows.Forms.CheckBox
    Friend WithEvents CheckIntComb As System.Windows.Forms.CheckBox
    Friend WithEvents txtNumCirc As System.Windows.Forms.TextBox
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents TxtPmin As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Nothing in these declarations fills this combo box. Its items have to be added before a
    ''' selection can be read.
    ''' </summary>
    Friend WithEvents CmbPrexV As System.Windows.Forms.ComboBox
    Friend WithEvents Qvlvkg As System.Windows.Forms.Label
    Friend WithEvents TxtBollVsicBar As System.Windows.Forms.TextBox
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents TxtBollVsDN As System.Windows.Forms.TextBox
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents TxtBollBar As System.Windows.Forms.TextBox
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents TxtBollLt As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents mnuDichiara As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents TxtAppunti As System.Windows.Forms.TextBox
    Friend WithEvents lblMemoCirc As System.Windows.Forms.Label
    Friend WithEvents Check3vieOK As System.Windows.Forms.CheckBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents lblFSMan As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Den_CFIVA As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label

    ''' <summary>
    ''' Like the two fields below it, this String starts as Nothing until the form's code assigns
    ''' it.
    ''' </summary>
    Private helpfile As String

    Private LitriRif As String
    Private strCondividi As String

End Class
