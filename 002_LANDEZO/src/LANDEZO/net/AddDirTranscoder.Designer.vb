Namespace LANDEZO.net
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddDirTranscoder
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtDirName = New System.Windows.Forms.TextBox
        Me.btnSelecrDir = New System.Windows.Forms.Button
        Me.chkRestoreDirs = New System.Windows.Forms.CheckBox
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.chkDeleteList = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Directory : "
        '
        'txtDirName
        '
        Me.txtDirName.Location = New System.Drawing.Point(96, 25)
        Me.txtDirName.Name = "txtDirName"
        Me.txtDirName.Size = New System.Drawing.Size(340, 20)
        Me.txtDirName.TabIndex = 1
        '
        'btnSelecrDir
        '
        Me.btnSelecrDir.Location = New System.Drawing.Point(445, 25)
        Me.btnSelecrDir.Name = "btnSelecrDir"
        Me.btnSelecrDir.Size = New System.Drawing.Size(53, 20)
        Me.btnSelecrDir.TabIndex = 2
        Me.btnSelecrDir.Text = "..."
        Me.btnSelecrDir.UseVisualStyleBackColor = True
        '
        'chkRestoreDirs
        '
        Me.chkRestoreDirs.AutoSize = True
        Me.chkRestoreDirs.Location = New System.Drawing.Point(96, 51)
        Me.chkRestoreDirs.Name = "chkRestoreDirs"
        Me.chkRestoreDirs.Size = New System.Drawing.Size(212, 17)
        Me.chkRestoreDirs.TabIndex = 3
        Me.chkRestoreDirs.Text = "Restore subdirectory in destination path"
        Me.chkRestoreDirs.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(389, 95)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(109, 25)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(274, 95)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(109, 25)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'chkDeleteList
        '
        Me.chkDeleteList.AutoSize = True
        Me.chkDeleteList.Location = New System.Drawing.Point(96, 72)
        Me.chkDeleteList.Name = "chkDeleteList"
        Me.chkDeleteList.Size = New System.Drawing.Size(130, 17)
        Me.chkDeleteList.TabIndex = 6
        Me.chkDeleteList.Text = "Delete current list first."
        Me.chkDeleteList.UseVisualStyleBackColor = True
        '
        'AddDirTranscoder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(510, 132)
        Me.Controls.Add(Me.chkDeleteList)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.chkRestoreDirs)
        Me.Controls.Add(Me.btnSelecrDir)
        Me.Controls.Add(Me.txtDirName)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "AddDirTranscoder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add directory to transcoder"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtDirName As System.Windows.Forms.TextBox
    Friend WithEvents btnSelecrDir As System.Windows.Forms.Button
    Friend WithEvents chkRestoreDirs As System.Windows.Forms.CheckBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents chkDeleteList As System.Windows.Forms.CheckBox
End Class
End Namespace
