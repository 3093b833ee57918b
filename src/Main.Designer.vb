<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.btnGenerate = New System.Windows.Forms.Button()
        Me.txtGenPW = New System.Windows.Forms.TextBox()
        Me.nrBox = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnClipboard = New System.Windows.Forms.Button()
        Me.cbNumber = New System.Windows.Forms.CheckBox()
        Me.cbSpecialCharcter = New System.Windows.Forms.CheckBox()
        Me.cbLetters = New System.Windows.Forms.CheckBox()
        Me.cbCapitals = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.lblVersion = New System.Windows.Forms.Label()
        CType(Me.nrBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnGenerate
        '
        Me.btnGenerate.Location = New System.Drawing.Point(309, 15)
        Me.btnGenerate.Name = "btnGenerate"
        Me.btnGenerate.Size = New System.Drawing.Size(65, 25)
        Me.btnGenerate.TabIndex = 0
        Me.btnGenerate.Text = "Generate"
        Me.btnGenerate.UseVisualStyleBackColor = True
        '
        'txtGenPW
        '
        Me.txtGenPW.Location = New System.Drawing.Point(143, 18)
        Me.txtGenPW.Name = "txtGenPW"
        Me.txtGenPW.Size = New System.Drawing.Size(160, 20)
        Me.txtGenPW.TabIndex = 1
        '
        'nrBox
        '
        Me.nrBox.Location = New System.Drawing.Point(99, 19)
        Me.nrBox.Name = "nrBox"
        Me.nrBox.Size = New System.Drawing.Size(38, 20)
        Me.nrBox.TabIndex = 4
        Me.nrBox.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "password length:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnClipboard)
        Me.GroupBox1.Controls.Add(Me.cbNumber)
        Me.GroupBox1.Controls.Add(Me.cbSpecialCharcter)
        Me.GroupBox1.Controls.Add(Me.cbLetters)
        Me.GroupBox1.Controls.Add(Me.cbCapitals)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.btnGenerate)
        Me.GroupBox1.Controls.Add(Me.txtGenPW)
        Me.GroupBox1.Controls.Add(Me.nrBox)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(390, 89)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Password Generate"
        '
        'btnClipboard
        '
        Me.btnClipboard.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClipboard.Location = New System.Drawing.Point(309, 51)
        Me.btnClipboard.Name = "btnClipboard"
        Me.btnClipboard.Size = New System.Drawing.Size(65, 26)
        Me.btnClipboard.TabIndex = 10
        Me.btnClipboard.Text = "Copy To Clipboard"
        Me.btnClipboard.UseVisualStyleBackColor = True
        '
        'cbNumber
        '
        Me.cbNumber.AutoSize = True
        Me.cbNumber.Location = New System.Drawing.Point(246, 55)
        Me.cbNumber.Name = "cbNumber"
        Me.cbNumber.Size = New System.Drawing.Size(61, 17)
        Me.cbNumber.TabIndex = 9
        Me.cbNumber.Text = "number"
        Me.cbNumber.UseVisualStyleBackColor = True
        '
        'cbSpecialCharcter
        '
        Me.cbSpecialCharcter.AutoSize = True
        Me.cbSpecialCharcter.Location = New System.Drawing.Point(133, 55)
        Me.cbSpecialCharcter.Name = "cbSpecialCharcter"
        Me.cbSpecialCharcter.Size = New System.Drawing.Size(107, 17)
        Me.cbSpecialCharcter.TabIndex = 8
        Me.cbSpecialCharcter.Text = "special character"
        Me.cbSpecialCharcter.UseVisualStyleBackColor = True
        '
        'cbLetters
        '
        Me.cbLetters.Location = New System.Drawing.Point(77, 46)
        Me.cbLetters.Name = "cbLetters"
        Me.cbLetters.Size = New System.Drawing.Size(54, 34)
        Me.cbLetters.TabIndex = 7
        Me.cbLetters.Text = "lower letters"
        Me.cbLetters.UseVisualStyleBackColor = True
        '
        'cbCapitals
        '
        Me.cbCapitals.Location = New System.Drawing.Point(9, 46)
        Me.cbCapitals.Name = "cbCapitals"
        Me.cbCapitals.Size = New System.Drawing.Size(62, 34)
        Me.cbCapitals.TabIndex = 6
        Me.cbCapitals.Text = "upper letters"
        Me.cbCapitals.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(115, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "© 2011 - Jane Doe"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(133, 104)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(119, 13)
        Me.LinkLabel1.TabIndex = 8
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "www.sample-tools.example"
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Location = New System.Drawing.Point(373, 104)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(28, 13)
        Me.lblVersion.TabIndex = 9
        Me.lblVersion.Text = "v0.0"
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(413, 126)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.Text = "PassGen"
        CType(Me.nrBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnGenerate As System.Windows.Forms.Button
    Friend WithEvents txtGenPW As System.Windows.Forms.TextBox
    Friend WithEvents nrBox As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents cbSpecialCharcter As System.Windows.Forms.CheckBox
    Friend WithEvents cbLetters As System.Windows.Forms.CheckBox
    Friend WithEvents cbCapitals As System.Windows.Forms.CheckBox
    Friend WithEvents cbNumber As System.Windows.Forms.CheckBox
    Friend WithEvents btnClipboard As System.Windows.Forms.Button
    Friend WithEvents lblVersion As System.Windows.Forms.Label

End Class
