<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTermico
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents optTotale As System.Windows.Forms.RadioButton
	Public WithEvents optParziale As System.Windows.Forms.RadioButton
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents CheckTermicoBlocco As System.Windows.Forms.CheckBox
	Public WithEvents txTermicoSistReintegro As System.Windows.Forms.TextBox
	Public WithEvents btnOK As System.Windows.Forms.Button
	Public WithEvents txTermicoKgH As System.Windows.Forms.TextBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.optTotale = New System.Windows.Forms.RadioButton
		Me.optParziale = New System.Windows.Forms.RadioButton
		Me.txTermicoKgH = New System.Windows.Forms.TextBox
		Me.CheckTermicoBlocco = New System.Windows.Forms.CheckBox
		Me.txTermicoSistReintegro = New System.Windows.Forms.TextBox
		Me.btnOK = New System.Windows.Forms.Button
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Frame1.SuspendLayout()
		Me.SuspendLayout()
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(optTotale)
		Me.Frame1.Controls.Add(optParziale)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(8, 76)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(273, 67)
		Me.Frame1.TabIndex = 6
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Tipo di reintegro"
		Me.ToolTip1.SetToolTip(Me.Frame1, "Marcare PARZIALE anche se è senza reintegro")
		Me.optTotale.BackColor = System.Drawing.SystemColors.Control
		Me.optTotale.Cursor = System.Windows.Forms.Cursors.Default
		Me.optTotale.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optTotale.Location = New System.Drawing.Point(160, 16)
		Me.optTotale.Name = "optTotale"
		Me.optTotale.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optTotale.Size = New System.Drawing.Size(105, 42)
		Me.optTotale.TabIndex = 8
		Me.optTotale.TabStop = True
		Me.optTotale.Text = "Totale"
		Me.optTotale.UseVisualStyleBackColor = False
		Me.optParziale.BackColor = System.Drawing.SystemColors.Control
		Me.optParziale.Cursor = System.Windows.Forms.Cursors.Default
		Me.optParziale.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optParziale.Location = New System.Drawing.Point(8, 16)
		Me.optParziale.Name = "optParziale"
		Me.optParziale.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optParziale.Size = New System.Drawing.Size(137, 42)
		Me.optParziale.TabIndex = 7
		Me.optParziale.TabStop = True
		Me.optParziale.Text = "Reintegro parziale"
		Me.optParziale.UseVisualStyleBackColor = False
		Me.txTermicoKgH.AcceptsReturn = True
		Me.txTermicoKgH.BackColor = System.Drawing.SystemColors.Window
		Me.txTermicoKgH.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txTermicoKgH.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txTermicoKgH.Location = New System.Drawing.Point(160, 16)
		Me.txTermicoKgH.MaxLength = 0
		Me.txTermicoKgH.Name = "txTermicoKgH"
		Me.txTermicoKgH.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txTermicoKgH.Size = New System.Drawing.Size(49, 20)
		Me.txTermicoKgH.TabIndex = 2
		Me.txTermicoKgH.Tag = "DEC"
		Me.txTermicoKgH.Text = "Text1"
		Me.ToolTip1.SetToolTip(Me.txTermicoKgH, "Sommatoria di tutte le valvole")
		Me.CheckTermicoBlocco.BackColor = System.Drawing.SystemColors.Control
		Me.CheckTermicoBlocco.Cursor = System.Windows.Forms.Cursors.Default
		Me.CheckTermicoBlocco.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CheckTermicoBlocco.Location = New System.Drawing.Point(8, 47)
		Me.CheckTermicoBlocco.Name = "CheckTermicoBlocco"
		Me.CheckTermicoBlocco.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CheckTermicoBlocco.Size = New System.Drawing.Size(265, 17)
		Me.CheckTermicoBlocco.TabIndex = 5
		Me.CheckTermicoBlocco.Text = "Esiste il blocco del combustibile"
		Me.CheckTermicoBlocco.UseVisualStyleBackColor = False
		Me.txTermicoSistReintegro.AcceptsReturn = True
		Me.txTermicoSistReintegro.BackColor = System.Drawing.SystemColors.Window
		Me.txTermicoSistReintegro.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txTermicoSistReintegro.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txTermicoSistReintegro.Location = New System.Drawing.Point(8, 166)
		Me.txTermicoSistReintegro.MaxLength = 0
		Me.txTermicoSistReintegro.Name = "txTermicoSistReintegro"
		Me.txTermicoSistReintegro.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txTermicoSistReintegro.Size = New System.Drawing.Size(273, 20)
		Me.txTermicoSistReintegro.TabIndex = 4
		Me.txTermicoSistReintegro.Text = "Senza reintegro"
		Me.btnOK.BackColor = System.Drawing.SystemColors.Control
		Me.btnOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.btnOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.btnOK.Location = New System.Drawing.Point(240, 16)
		Me.btnOK.Name = "btnOK"
		Me.btnOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.btnOK.Size = New System.Drawing.Size(41, 25)
		Me.btnOK.TabIndex = 3
		Me.btnOK.Text = "O.K."
		Me.btnOK.UseVisualStyleBackColor = False
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(8, 146)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(273, 17)
		Me.Label3.TabIndex = 1
		Me.Label3.Text = "Il reintegro avviene con il seguente sistema:"
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(8, 16)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(145, 17)
		Me.Label1.TabIndex = 0
		Me.Label1.Text = "Portata di scarico acqua kg/h"
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(292, 198)
		Me.Controls.Add(Frame1)
		Me.Controls.Add(CheckTermicoBlocco)
		Me.Controls.Add(txTermicoSistReintegro)
		Me.Controls.Add(btnOK)
		Me.Controls.Add(txTermicoKgH)
		Me.Controls.Add(Label3)
		Me.Controls.Add(Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(156, 156)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmTermico"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Valvola di scarico termico"
		Me.Frame1.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
