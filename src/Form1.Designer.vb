<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.titlebox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.messagebox = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.buttonstyle = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.icon = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(27, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Title"
        '
        'titlebox
        '
        Me.titlebox.Location = New System.Drawing.Point(45, 12)
        Me.titlebox.Name = "titlebox"
        Me.titlebox.Size = New System.Drawing.Size(498, 20)
        Me.titlebox.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Message"
        '
        'messagebox
        '
        Me.messagebox.Location = New System.Drawing.Point(15, 51)
        Me.messagebox.Multiline = True
        Me.messagebox.Name = "messagebox"
        Me.messagebox.Size = New System.Drawing.Size(528, 126)
        Me.messagebox.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 186)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Button Style"
        '
        'buttonstyle
        '
        Me.buttonstyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.buttonstyle.FormattingEnabled = True
        Me.buttonstyle.Items.AddRange(New Object() {"OK", "OK Cancel", "Cancel Retry", "Yes No"})
        Me.buttonstyle.Location = New System.Drawing.Point(82, 183)
        Me.buttonstyle.Name = "buttonstyle"
        Me.buttonstyle.Size = New System.Drawing.Size(461, 21)
        Me.buttonstyle.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(48, 213)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(28, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Icon"
        '
        'icon
        '
        Me.icon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.icon.FormattingEnabled = True
        Me.icon.Items.AddRange(New Object() {"None", "Default Program Icon", "Error", "Warning", "Information"})
        Me.icon.Location = New System.Drawing.Point(82, 210)
        Me.icon.Name = "icon"
        Me.icon.Size = New System.Drawing.Size(461, 21)
        Me.icon.TabIndex = 7
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(447, 246)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(96, 23)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "Show"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(555, 281)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.icon)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.buttonstyle)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.messagebox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.titlebox)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.ShowIcon = False
        Me.Text = "Error Message Generator"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents titlebox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents messagebox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents buttonstyle As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents icon As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button

End Class
