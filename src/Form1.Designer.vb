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
        Me.DownloadBtn = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.VideoUrl = New System.Windows.Forms.TextBox()
        Me.OutputPath = New System.Windows.Forms.TextBox()
        Me.HelpBtn = New System.Windows.Forms.Button()
        Me.WebsiteBtn = New System.Windows.Forms.Button()
        Me.PaypalBtn = New System.Windows.Forms.Button()
        Me.ExitBtn = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'DownloadBtn
        '
        Me.DownloadBtn.Location = New System.Drawing.Point(12, 296)
        Me.DownloadBtn.Name = "DownloadBtn"
        Me.DownloadBtn.Size = New System.Drawing.Size(676, 55)
        Me.DownloadBtn.TabIndex = 0
        Me.DownloadBtn.Text = "Download"
        Me.DownloadBtn.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 177)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Video Url"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 226)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Output Path"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'VideoUrl
        '
        Me.VideoUrl.Location = New System.Drawing.Point(12, 193)
        Me.VideoUrl.Name = "VideoUrl"
        Me.VideoUrl.Size = New System.Drawing.Size(676, 20)
        Me.VideoUrl.TabIndex = 3
        '
        'OutputPath
        '
        Me.OutputPath.Location = New System.Drawing.Point(12, 242)
        Me.OutputPath.Name = "OutputPath"
        Me.OutputPath.Size = New System.Drawing.Size(676, 20)
        Me.OutputPath.TabIndex = 4
        Me.OutputPath.Text = "C:\Users\Public\Desktop\output.mp4"
        '
        'HelpBtn
        '
        Me.HelpBtn.Image = My.Resources.Resources.help
        Me.HelpBtn.Location = New System.Drawing.Point(598, 2)
        Me.HelpBtn.Name = "HelpBtn"
        Me.HelpBtn.Size = New System.Drawing.Size(32, 32)
        Me.HelpBtn.TabIndex = 8
        Me.HelpBtn.UseVisualStyleBackColor = True
        '
        'WebsiteBtn
        '
        Me.WebsiteBtn.Image = My.Resources.Resources.website
        Me.WebsiteBtn.Location = New System.Drawing.Point(632, 2)
        Me.WebsiteBtn.Name = "WebsiteBtn"
        Me.WebsiteBtn.Size = New System.Drawing.Size(32, 32)
        Me.WebsiteBtn.TabIndex = 7
        Me.WebsiteBtn.UseVisualStyleBackColor = True
        '
        'PaypalBtn
        '
        Me.PaypalBtn.Image = My.Resources.Resources.paypal_16x16
        Me.PaypalBtn.Location = New System.Drawing.Point(666, 2)
        Me.PaypalBtn.Name = "PaypalBtn"
        Me.PaypalBtn.Size = New System.Drawing.Size(32, 32)
        Me.PaypalBtn.TabIndex = 5
        Me.PaypalBtn.UseVisualStyleBackColor = True
        '
        'ExitBtn
        '
        Me.ExitBtn.Image = My.Resources.Resources.cancel
        Me.ExitBtn.Location = New System.Drawing.Point(2, 2)
        Me.ExitBtn.Name = "ExitBtn"
        Me.ExitBtn.Size = New System.Drawing.Size(32, 32)
        Me.ExitBtn.TabIndex = 9
        Me.ExitBtn.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Mikado Bold DEMO", 71.99999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(2, 37)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(696, 123)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "iDownloader"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Maroon
        Me.Label4.Location = New System.Drawing.Point(396, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 13)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "www.videotools.example"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(602, 122)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(28, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "v1.1"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 363)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ExitBtn)
        Me.Controls.Add(Me.HelpBtn)
        Me.Controls.Add(Me.WebsiteBtn)
        Me.Controls.Add(Me.PaypalBtn)
        Me.Controls.Add(Me.OutputPath)
        Me.Controls.Add(Me.VideoUrl)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DownloadBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "iDownloader"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DownloadBtn As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents VideoUrl As TextBox
    Friend WithEvents OutputPath As TextBox
    Friend WithEvents PaypalBtn As Button
    Friend WithEvents WebsiteBtn As Button
    Friend WithEvents HelpBtn As Button
    Friend WithEvents ExitBtn As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
End Class
