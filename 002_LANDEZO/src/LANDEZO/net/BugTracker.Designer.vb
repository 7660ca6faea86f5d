Namespace LANDEZO.net
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class bugTracker
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtBugTracker = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.email = New DevComponents.Editors.ComboItem()
        Me.web = New DevComponents.Editors.ComboItem()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
        Me.btnSave = New DevComponents.DotNetBar.ButtonX()
        Me.btnSend = New DevComponents.DotNetBar.ButtonX()
        Me.SuspendLayout()
        '
        'txtBugTracker
        '
        '
        '
        '
        Me.txtBugTracker.Border.Class = "TextBoxBorder"
        Me.txtBugTracker.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBugTracker.Location = New System.Drawing.Point(12, 12)
        Me.txtBugTracker.Multiline = True
        Me.txtBugTracker.Name = "txtBugTracker"
        Me.txtBugTracker.Size = New System.Drawing.Size(370, 311)
        Me.txtBugTracker.TabIndex = 0
        '
        'email
        '
        Me.email.Text = "send by eMail"
        '
        'web
        '
        Me.web.Text = "post into bugtracker (web.based)"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.btnCancel.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(281, 329)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(101, 30)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSave.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.btnSave.Enabled = False
        Me.btnSave.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Location = New System.Drawing.Point(67, 329)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(101, 30)
        Me.btnSave.TabIndex = 4
        Me.btnSave.Text = "Save"
        '
        'btnSend
        '
        Me.btnSend.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSend.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.btnSend.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSend.Location = New System.Drawing.Point(174, 329)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(101, 30)
        Me.btnSend.TabIndex = 5
        Me.btnSend.Text = "Send"
        '
        'bugTracker
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(394, 370)
        Me.Controls.Add(Me.btnSend)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.txtBugTracker)
        Me.Name = "bugTracker"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bug Tracker / Sender"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtBugTracker As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents email As DevComponents.Editors.ComboItem
    Friend WithEvents web As DevComponents.Editors.ComboItem
    Friend WithEvents btnSend As DevComponents.DotNetBar.ButtonX
End Class
End Namespace
