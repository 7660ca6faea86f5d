Namespace LANDEZO.net
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVisual
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.picVisual = New System.Windows.Forms.PictureBox
        CType(Me.picVisual, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picVisual
        '
        Me.picVisual.BackColor = System.Drawing.Color.Black
        Me.picVisual.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picVisual.Name = "picVisual"
        Me.picVisual.TabIndex = 0
        Me.picVisual.TabStop = False
        '
        'frmVisual
        '
        Me.ClientSize = New System.Drawing.Size(400, 300)
        Me.Controls.Add(Me.picVisual)
        Me.Name = "frmVisual"
        Me.ShowInTaskbar = False
        Me.Text = "Visualisation"
        CType(Me.picVisual, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents picVisual As System.Windows.Forms.PictureBox
End Class
End Namespace
