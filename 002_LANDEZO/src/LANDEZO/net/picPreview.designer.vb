Namespace LANDEZO.net
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class picPreview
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(picPreview))
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.picView = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.picList = New System.Windows.Forms.ImageList(Me.components)
        Me.tmpPic = New System.Windows.Forms.PictureBox
        Me.imgPreview = New System.Windows.Forms.PictureBox
        Me.btnPreview = New System.Windows.Forms.Button
        CType(Me.tmpPic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(197, 248)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(73, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(118, 248)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(73, 22)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'picView
        '
        Me.picView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.picView.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picView.LargeImageList = Me.picList
        Me.picView.Location = New System.Drawing.Point(12, 12)
        Me.picView.Name = "picView"
        Me.picView.Size = New System.Drawing.Size(258, 230)
        Me.picView.TabIndex = 3
        Me.picView.UseCompatibleStateImageBehavior = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "EAN"
        '
        'picList
        '
        Me.picList.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.picList.ImageSize = New System.Drawing.Size(32, 32)
        Me.picList.TransparentColor = System.Drawing.Color.Transparent
        '
        'tmpPic
        '
        Me.tmpPic.Location = New System.Drawing.Point(12, 248)
        Me.tmpPic.Name = "tmpPic"
        Me.tmpPic.Size = New System.Drawing.Size(100, 100)
        Me.tmpPic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.tmpPic.TabIndex = 4
        Me.tmpPic.TabStop = False
        Me.tmpPic.Visible = False
        '
        'imgPreview
        '
        Me.imgPreview.Location = New System.Drawing.Point(276, 12)
        Me.imgPreview.Name = "imgPreview"
        Me.imgPreview.Size = New System.Drawing.Size(255, 259)
        Me.imgPreview.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPreview.TabIndex = 5
        Me.imgPreview.TabStop = False
        '
        'btnPreview
        '
        Me.btnPreview.Location = New System.Drawing.Point(12, 248)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(73, 22)
        Me.btnPreview.TabIndex = 6
        Me.btnPreview.Text = "Preview"
        Me.btnPreview.UseVisualStyleBackColor = True
        '
        'picPreview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(540, 282)
        Me.Controls.Add(Me.btnPreview)
        Me.Controls.Add(Me.imgPreview)
        Me.Controls.Add(Me.tmpPic)
        Me.Controls.Add(Me.picView)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "picPreview"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cover Preview"
        CType(Me.tmpPic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPreview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents picView As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents picList As System.Windows.Forms.ImageList
    Friend WithEvents tmpPic As System.Windows.Forms.PictureBox
    Friend WithEvents imgPreview As System.Windows.Forms.PictureBox
    Friend WithEvents btnPreview As System.Windows.Forms.Button
End Class
End Namespace
