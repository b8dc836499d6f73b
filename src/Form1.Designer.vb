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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.AdobeTheme1 = New Twitter_Link_Generator.AdobeTheme()
        Me.Web = New System.Windows.Forms.WebBrowser()
        Me.AdobeCheck1 = New Twitter_Link_Generator.AdobeCheck()
        Me.FmTlabel4 = New Twitter_Link_Generator.FMTlabel()
        Me.AdobeButton5 = New Twitter_Link_Generator.AdobeButton()
        Me.AdobeButton4 = New Twitter_Link_Generator.AdobeButton()
        Me.AdobeButton3 = New Twitter_Link_Generator.AdobeButton()
        Me.FmTlabel5 = New Twitter_Link_Generator.FMTlabel()
        Me.tweet = New System.Windows.Forms.TextBox()
        Me.FmTlabel3 = New Twitter_Link_Generator.FMTlabel()
        Me.FmTlabel2 = New Twitter_Link_Generator.FMTlabel()
        Me.out = New System.Windows.Forms.TextBox()
        Me.Fmt1 = New Twitter_Link_Generator.FMT()
        Me.AdobeButton2 = New Twitter_Link_Generator.AdobeButton()
        Me.AdobeButton1 = New Twitter_Link_Generator.AdobeButton()
        Me.FmTlabel1 = New Twitter_Link_Generator.FMTlabel()
        Me.AdobeTheme1.SuspendLayout()
        Me.Fmt1.SuspendLayout()
        Me.SuspendLayout()
        '
        'AdobeTheme1
        '
        Me.AdobeTheme1.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.AdobeTheme1.Controls.Add(Me.AdobeCheck1)
        Me.AdobeTheme1.Controls.Add(Me.FmTlabel4)
        Me.AdobeTheme1.Controls.Add(Me.AdobeButton5)
        Me.AdobeTheme1.Controls.Add(Me.AdobeButton4)
        Me.AdobeTheme1.Controls.Add(Me.AdobeButton3)
        Me.AdobeTheme1.Controls.Add(Me.FmTlabel5)
        Me.AdobeTheme1.Controls.Add(Me.tweet)
        Me.AdobeTheme1.Controls.Add(Me.FmTlabel3)
        Me.AdobeTheme1.Controls.Add(Me.FmTlabel2)
        Me.AdobeTheme1.Controls.Add(Me.out)
        Me.AdobeTheme1.Controls.Add(Me.Fmt1)
        Me.AdobeTheme1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdobeTheme1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.AdobeTheme1.Image = Nothing
        Me.AdobeTheme1.Location = New System.Drawing.Point(0, 0)
        Me.AdobeTheme1.MoveHeight = 19
        Me.AdobeTheme1.Name = "AdobeTheme1"
        Me.AdobeTheme1.Resizable = False
        Me.AdobeTheme1.Size = New System.Drawing.Size(457, 206)
        Me.AdobeTheme1.TabIndex = 0
        Me.AdobeTheme1.Text = "TWITTER LINK GENERATOR"
        Me.AdobeTheme1.TextAlignment = Twitter_Link_Generator.AdobeTheme.TextAlign.Left
        Me.AdobeTheme1.TransparencyKey = System.Drawing.Color.Fuchsia
        '
        'Web
        '
        Me.Web.Location = New System.Drawing.Point(0, 3)
        Me.Web.MinimumSize = New System.Drawing.Size(20, 20)
        Me.Web.Name = "Web"
        Me.Web.Size = New System.Drawing.Size(20, 20)
        Me.Web.TabIndex = 15
        Me.Web.Url = New System.Uri("http://adf.ly", System.UriKind.Absolute)
        Me.Web.Visible = False
        '
        'AdobeCheck1
        '
        Me.AdobeCheck1.CheckedState = False
        Me.AdobeCheck1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AdobeCheck1.Image = Nothing
        Me.AdobeCheck1.Location = New System.Drawing.Point(129, 90)
        Me.AdobeCheck1.MaximumSize = New System.Drawing.Size(600, 16)
        Me.AdobeCheck1.MinimumSize = New System.Drawing.Size(16, 16)
        Me.AdobeCheck1.Name = "AdobeCheck1"
        Me.AdobeCheck1.NoRounding = False
        Me.AdobeCheck1.Size = New System.Drawing.Size(253, 16)
        Me.AdobeCheck1.TabIndex = 14
        Me.AdobeCheck1.Text = "Shorten Link Woth Adfly"
        '
        'FmTlabel4
        '
        Me.FmTlabel4.AutoSize = True
        Me.FmTlabel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.FmTlabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FmTlabel4.Location = New System.Drawing.Point(414, 63)
        Me.FmTlabel4.Name = "FmTlabel4"
        Me.FmTlabel4.Size = New System.Drawing.Size(43, 24)
        Me.FmTlabel4.TabIndex = 13
        Me.FmTlabel4.Text = "200"
        '
        'AdobeButton5
        '
        Me.AdobeButton5.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.AdobeButton5.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.AdobeButton5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AdobeButton5.Image = Nothing
        Me.AdobeButton5.Location = New System.Drawing.Point(303, 129)
        Me.AdobeButton5.Name = "AdobeButton5"
        Me.AdobeButton5.NoRounding = False
        Me.AdobeButton5.Orange = False
        Me.AdobeButton5.Size = New System.Drawing.Size(142, 28)
        Me.AdobeButton5.TabIndex = 12
        Me.AdobeButton5.Text = "Copy Output"
        '
        'AdobeButton4
        '
        Me.AdobeButton4.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.AdobeButton4.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.AdobeButton4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AdobeButton4.Image = Nothing
        Me.AdobeButton4.Location = New System.Drawing.Point(153, 129)
        Me.AdobeButton4.Name = "AdobeButton4"
        Me.AdobeButton4.NoRounding = False
        Me.AdobeButton4.Orange = False
        Me.AdobeButton4.Size = New System.Drawing.Size(142, 28)
        Me.AdobeButton4.TabIndex = 7
        Me.AdobeButton4.Text = "Reset Fields"
        '
        'AdobeButton3
        '
        Me.AdobeButton3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.AdobeButton3.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.AdobeButton3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AdobeButton3.Image = Nothing
        Me.AdobeButton3.Location = New System.Drawing.Point(5, 129)
        Me.AdobeButton3.Name = "AdobeButton3"
        Me.AdobeButton3.NoRounding = False
        Me.AdobeButton3.Orange = False
        Me.AdobeButton3.Size = New System.Drawing.Size(142, 28)
        Me.AdobeButton3.TabIndex = 6
        Me.AdobeButton3.Text = "Generate"
        '
        'FmTlabel5
        '
        Me.FmTlabel5.AutoSize = True
        Me.FmTlabel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.FmTlabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FmTlabel5.Location = New System.Drawing.Point(9, 60)
        Me.FmTlabel5.Name = "FmTlabel5"
        Me.FmTlabel5.Size = New System.Drawing.Size(151, 24)
        Me.FmTlabel5.TabIndex = 9
        Me.FmTlabel5.Text = "Tweet Content:"
        '
        'tweet
        '
        Me.tweet.Location = New System.Drawing.Point(175, 63)
        Me.tweet.MaxLength = 200
        Me.tweet.Name = "tweet"
        Me.tweet.Size = New System.Drawing.Size(237, 21)
        Me.tweet.TabIndex = 3
        '
        'FmTlabel3
        '
        Me.FmTlabel3.AutoSize = True
        Me.FmTlabel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.FmTlabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FmTlabel3.Location = New System.Drawing.Point(9, 55)
        Me.FmTlabel3.Name = "FmTlabel3"
        Me.FmTlabel3.Size = New System.Drawing.Size(0, 24)
        Me.FmTlabel3.TabIndex = 4
        '
        'FmTlabel2
        '
        Me.FmTlabel2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.FmTlabel2.AutoSize = True
        Me.FmTlabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FmTlabel2.Location = New System.Drawing.Point(9, 176)
        Me.FmTlabel2.Name = "FmTlabel2"
        Me.FmTlabel2.Size = New System.Drawing.Size(78, 24)
        Me.FmTlabel2.TabIndex = 3
        Me.FmTlabel2.Text = "Output:"
        '
        'out
        '
        Me.out.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.out.Location = New System.Drawing.Point(129, 176)
        Me.out.Name = "out"
        Me.out.ReadOnly = True
        Me.out.Size = New System.Drawing.Size(300, 21)
        Me.out.TabIndex = 8
        '
        'Fmt1
        '
        Me.Fmt1.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Fmt1.Controls.Add(Me.Web)
        Me.Fmt1.Controls.Add(Me.AdobeButton2)
        Me.Fmt1.Controls.Add(Me.AdobeButton1)
        Me.Fmt1.Controls.Add(Me.FmTlabel1)
        Me.Fmt1.Location = New System.Drawing.Point(0, 0)
        Me.Fmt1.Name = "Fmt1"
        Me.Fmt1.Size = New System.Drawing.Size(457, 39)
        Me.Fmt1.TabIndex = 0
        '
        'AdobeButton2
        '
        Me.AdobeButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.AdobeButton2.Image = Nothing
        Me.AdobeButton2.Location = New System.Drawing.Point(376, 11)
        Me.AdobeButton2.Name = "AdobeButton2"
        Me.AdobeButton2.NoRounding = False
        Me.AdobeButton2.Orange = False
        Me.AdobeButton2.Size = New System.Drawing.Size(36, 23)
        Me.AdobeButton2.TabIndex = 2
        Me.AdobeButton2.Text = "__"
        '
        'AdobeButton1
        '
        Me.AdobeButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.AdobeButton1.Image = Nothing
        Me.AdobeButton1.Location = New System.Drawing.Point(418, 11)
        Me.AdobeButton1.Name = "AdobeButton1"
        Me.AdobeButton1.NoRounding = False
        Me.AdobeButton1.Orange = False
        Me.AdobeButton1.Size = New System.Drawing.Size(36, 23)
        Me.AdobeButton1.TabIndex = 1
        Me.AdobeButton1.Text = "X"
        '
        'FmTlabel1
        '
        Me.FmTlabel1.AutoSize = True
        Me.FmTlabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.FmTlabel1.ForeColor = System.Drawing.Color.White
        Me.FmTlabel1.Location = New System.Drawing.Point(12, 9)
        Me.FmTlabel1.Name = "FmTlabel1"
        Me.FmTlabel1.Size = New System.Drawing.Size(246, 25)
        Me.FmTlabel1.TabIndex = 1
        Me.FmTlabel1.Text = "Twitter Link Generator"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(457, 206)
        Me.Controls.Add(Me.AdobeTheme1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "Twitter Link Generator"
        Me.TransparencyKey = System.Drawing.Color.Fuchsia
        Me.AdobeTheme1.ResumeLayout(False)
        Me.AdobeTheme1.PerformLayout()
        Me.Fmt1.ResumeLayout(False)
        Me.Fmt1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AdobeTheme1 As Twitter_Link_Generator.AdobeTheme
    Friend WithEvents Fmt1 As Twitter_Link_Generator.FMT
    Friend WithEvents AdobeButton2 As Twitter_Link_Generator.AdobeButton
    Friend WithEvents AdobeButton1 As Twitter_Link_Generator.AdobeButton
    Friend WithEvents FmTlabel1 As Twitter_Link_Generator.FMTlabel
    Friend WithEvents AdobeButton3 As Twitter_Link_Generator.AdobeButton
    Friend WithEvents FmTlabel5 As Twitter_Link_Generator.FMTlabel
    Friend WithEvents tweet As System.Windows.Forms.TextBox
    Friend WithEvents FmTlabel3 As Twitter_Link_Generator.FMTlabel
    Friend WithEvents FmTlabel2 As Twitter_Link_Generator.FMTlabel
    Friend WithEvents out As System.Windows.Forms.TextBox
    Friend WithEvents AdobeButton4 As Twitter_Link_Generator.AdobeButton
    Friend WithEvents AdobeButton5 As Twitter_Link_Generator.AdobeButton
    Friend WithEvents FmTlabel4 As Twitter_Link_Generator.FMTlabel
    Friend WithEvents AdobeCheck1 As Twitter_Link_Generator.AdobeCheck
    Friend WithEvents Web As System.Windows.Forms.WebBrowser

End Class
