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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOmniRig = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtCall = New System.Windows.Forms.TextBox()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.txtRptOut = New System.Windows.Forms.TextBox()
        Me.txtRptIn = New System.Windows.Forms.TextBox()
        Me.rtbDxInfo = New System.Windows.Forms.RichTextBox()
        Me.rtfRX(0) = New System.Windows.Forms.RichTextBox()
        Me.MMVARI = New MMVARIModem()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSetup, Me.mnuOmniRig, Me.mnuAbout})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(625, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'mnuSetup
        '
        Me.mnuSetup.Name = "mnuSetup"
        Me.mnuSetup.Size = New System.Drawing.Size(49, 20)
        Me.mnuSetup.Text = "Setup"
        '
        'mnuOmniRig
        '
        Me.mnuOmniRig.Name = "mnuOmniRig"
        Me.mnuOmniRig.Size = New System.Drawing.Size(68, 20)
        Me.mnuOmniRig.Text = "Omni-Rig"
        '
        'mnuAbout
        '
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Size = New System.Drawing.Size(52, 20)
        Me.mnuAbout.Text = "About"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Call"
        '
        'txtCall
        '
        Me.txtCall.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCall.Location = New System.Drawing.Point(8, 46)
        Me.txtCall.Name = "txtCall"
        Me.txtCall.Size = New System.Drawing.Size(110, 20)
        Me.txtCall.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(124, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Name"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(124, 46)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(110, 20)
        Me.txtName.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(240, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "RST Sent"
        '
        'txtRptOut
        '
        Me.txtRptOut.Location = New System.Drawing.Point(240, 46)
        Me.txtRptOut.Name = "txtRptOut"
        Me.txtRptOut.Size = New System.Drawing.Size(55, 20)
        Me.txtRptOut.TabIndex = 6
        Me.txtRptOut.Text = "599"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(301, 30)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "RST Rcvd"
        '
        'txtRptIn
        '
        Me.txtRptIn.Location = New System.Drawing.Point(301, 46)
        Me.txtRptIn.Name = "txtRptIn"
        Me.txtRptIn.Size = New System.Drawing.Size(55, 20)
        Me.txtRptIn.TabIndex = 8
        Me.txtRptIn.Text = "599"
        '
        'rtbDxInfo
        '
        Me.rtbDxInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtbDxInfo.Location = New System.Drawing.Point(362, 30)
        Me.rtbDxInfo.Name = "rtbDxInfo"
        Me.rtbDxInfo.ReadOnly = True
        Me.rtbDxInfo.Size = New System.Drawing.Size(255, 36)
        Me.rtbDxInfo.TabIndex = 9
        Me.rtbDxInfo.Text = ""
        '
        'rtfRX(0)
        '
        Me.rtfRX(0).Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtfRX(0).Location = New System.Drawing.Point(8, 74)
        Me.rtfRX(0).Name = "rtfRX0"
        Me.rtfRX(0).ReadOnly = True
        Me.rtfRX(0).Size = New System.Drawing.Size(609, 334)
        Me.rtfRX(0).TabIndex = 10
        Me.rtfRX(0).Text = ""
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(625, 416)
        Me.Controls.Add(Me.rtfRX(0))
        Me.Controls.Add(Me.rtbDxInfo)
        Me.Controls.Add(Me.txtRptIn)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtRptOut)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtCall)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Digital Express"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOmniRig As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCall As System.Windows.Forms.TextBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtRptOut As System.Windows.Forms.TextBox
    Friend WithEvents txtRptIn As System.Windows.Forms.TextBox
    Friend WithEvents rtbDxInfo As System.Windows.Forms.RichTextBox
    'The receive windows; DigitalProcessing reaches them late-bound as rtfRX(Index).
    Public rtfRX(0) As System.Windows.Forms.RichTextBox
    Friend WithEvents MMVARI As MMVARIModem
End Class
