<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomScripts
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CustomScripts))
        Me.WebBrowserConnexion = New System.Windows.Forms.WebBrowser()
        Me.TimerControl = New System.Windows.Forms.Timer(Me.components)
        Me.TextBody = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'WebBrowserConnexion
        '
        Me.WebBrowserConnexion.Location = New System.Drawing.Point(12, 10)
        Me.WebBrowserConnexion.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowserConnexion.Name = "WebBrowserConnexion"
        Me.WebBrowserConnexion.ScrollBarsEnabled = False
        Me.WebBrowserConnexion.Size = New System.Drawing.Size(462, 486)
        Me.WebBrowserConnexion.TabIndex = 0
        '
        'TimerControl
        '
        Me.TimerControl.Enabled = True
        Me.TimerControl.Interval = 1000
        '
        'TextBody
        '
        Me.TextBody.Location = New System.Drawing.Point(480, 26)
        Me.TextBody.Multiline = True
        Me.TextBody.Name = "TextBody"
        Me.TextBody.Size = New System.Drawing.Size(215, 459)
        Me.TextBody.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(483, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Code :"
        '
        'CustomScripts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(707, 502)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBody)
        Me.Controls.Add(Me.WebBrowserConnexion)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "CustomScripts"
        Me.Text = "Module Name"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents WebBrowserConnexion As System.Windows.Forms.WebBrowser
    Friend WithEvents TimerControl As System.Windows.Forms.Timer
    Friend WithEvents TextBody As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
