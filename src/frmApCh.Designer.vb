<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmApCh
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
        Me.btnChiuso = New System.Windows.Forms.Button()
        Me.btnAperto = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnEsiste = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnChiuso
        '
        Me.btnChiuso.Location = New System.Drawing.Point(12, 88)
        Me.btnChiuso.Name = "btnChiuso"
        Me.btnChiuso.Size = New System.Drawing.Size(75, 23)
        Me.btnChiuso.TabIndex = 0
        Me.btnChiuso.Text = "CHIUSO"
        Me.btnChiuso.UseVisualStyleBackColor = True
        '
        'btnAperto
        '
        Me.btnAperto.Enabled = False
        Me.btnAperto.Location = New System.Drawing.Point(118, 88)
        Me.btnAperto.Name = "btnAperto"
        Me.btnAperto.Size = New System.Drawing.Size(75, 23)
        Me.btnAperto.TabIndex = 1
        Me.btnAperto.Text = "APERTO"
        Me.btnAperto.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(284, 59)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Nuova denuncia, devi scegliere se il vaso di espansione dovrà essere di tipo apert" & _
            "o o di tipo chiuso, oppure vuoi aprire un progetto esistente"
        '
        'btnEsiste
        '
        Me.btnEsiste.Location = New System.Drawing.Point(221, 88)
        Me.btnEsiste.Name = "btnEsiste"
        Me.btnEsiste.Size = New System.Drawing.Size(75, 23)
        Me.btnEsiste.TabIndex = 3
        Me.btnEsiste.Text = "ESISTENTE"
        Me.btnEsiste.UseVisualStyleBackColor = True
        '
        'frmApCh
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(305, 124)
        Me.Controls.Add(Me.btnEsiste)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnAperto)
        Me.Controls.Add(Me.btnChiuso)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmApCh"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Aperto, chiuso o eistente ?"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnChiuso As System.Windows.Forms.Button
    Friend WithEvents btnAperto As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnEsiste As System.Windows.Forms.Button
End Class
