Namespace AddIns.landezo.net
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class audioInfo
    Inherits DevExpress.XtraEditors.XtraForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tabFileInfo = New System.Windows.Forms.TabPage()
        Me.lvFileInfo = New System.Windows.Forms.ListView()
        Me.columnfi_entry = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.columnfi_value = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.tabTagInfo = New System.Windows.Forms.TabPage()
        Me.lvTag = New System.Windows.Forms.ListView()
        Me.columntag_entry = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.columntag_value = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.TabControl1.SuspendLayout()
        Me.tabFileInfo.SuspendLayout()
        Me.tabTagInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tabFileInfo)
        Me.TabControl1.Controls.Add(Me.tabTagInfo)
        Me.TabControl1.Location = New System.Drawing.Point(3, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(329, 304)
        Me.TabControl1.TabIndex = 0
        '
        'tabFileInfo
        '
        Me.tabFileInfo.Controls.Add(Me.lvFileInfo)
        Me.tabFileInfo.Location = New System.Drawing.Point(4, 22)
        Me.tabFileInfo.Name = "tabFileInfo"
        Me.tabFileInfo.Padding = New System.Windows.Forms.Padding(3)
        Me.tabFileInfo.Size = New System.Drawing.Size(321, 278)
        Me.tabFileInfo.TabIndex = 0
        Me.tabFileInfo.Text = "Fileinfo"
        Me.tabFileInfo.UseVisualStyleBackColor = True
        '
        'lvFileInfo
        '
        Me.lvFileInfo.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.columnfi_entry, Me.columnfi_value})
        Me.lvFileInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvFileInfo.Location = New System.Drawing.Point(3, 3)
        Me.lvFileInfo.Name = "lvFileInfo"
        Me.lvFileInfo.Size = New System.Drawing.Size(315, 272)
        Me.lvFileInfo.TabIndex = 0
        Me.lvFileInfo.UseCompatibleStateImageBehavior = False
        Me.lvFileInfo.View = System.Windows.Forms.View.Details
        '
        'columnfi_entry
        '
        Me.columnfi_entry.Text = "Entry"
        Me.columnfi_entry.Width = 80
        '
        'columnfi_value
        '
        Me.columnfi_value.Text = "Value"
        Me.columnfi_value.Width = 220
        '
        'tabTagInfo
        '
        Me.tabTagInfo.Controls.Add(Me.lvTag)
        Me.tabTagInfo.Location = New System.Drawing.Point(4, 22)
        Me.tabTagInfo.Name = "tabTagInfo"
        Me.tabTagInfo.Padding = New System.Windows.Forms.Padding(3)
        Me.tabTagInfo.Size = New System.Drawing.Size(321, 278)
        Me.tabTagInfo.TabIndex = 1
        Me.tabTagInfo.Text = "Tags"
        Me.tabTagInfo.UseVisualStyleBackColor = True
        '
        'lvTag
        '
        Me.lvTag.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.columntag_entry, Me.columntag_value})
        Me.lvTag.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvTag.Location = New System.Drawing.Point(3, 3)
        Me.lvTag.Name = "lvTag"
        Me.lvTag.Size = New System.Drawing.Size(315, 272)
        Me.lvTag.TabIndex = 0
        Me.lvTag.UseCompatibleStateImageBehavior = False
        Me.lvTag.View = System.Windows.Forms.View.Details
        '
        'columntag_entry
        '
        Me.columntag_entry.Text = "Entry"
        Me.columntag_entry.Width = 80
        '
        'columntag_value
        '
        Me.columntag_value.Text = "Value"
        Me.columntag_value.Width = 220
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(253, 313)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
        '
        'audioInfo
        '
        Me.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(334, 344)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "audioInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "File Information"
        Me.TabControl1.ResumeLayout(False)
        Me.tabFileInfo.ResumeLayout(False)
        Me.tabTagInfo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabFileInfo As System.Windows.Forms.TabPage
    Friend WithEvents tabTagInfo As System.Windows.Forms.TabPage
    Friend WithEvents lvFileInfo As System.Windows.Forms.ListView
    Friend WithEvents columnfi_entry As System.Windows.Forms.ColumnHeader
    Friend WithEvents columnfi_value As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvTag As System.Windows.Forms.ListView
    Friend WithEvents columntag_entry As System.Windows.Forms.ColumnHeader
    Friend WithEvents columntag_value As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
End Class
End Namespace
