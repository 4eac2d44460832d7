<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Intro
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
        Me.Title = New System.Windows.Forms.Label()
        Me.PlayButton = New System.Windows.Forms.Button()
        Me.DevelopButton = New System.Windows.Forms.Button()
        Me.TradeButton = New System.Windows.Forms.Button()
        Me.ExitButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Title
        '
        Me.Title.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Title.Location = New System.Drawing.Point(12, 20)
        Me.Title.Name = "Title"
        Me.Title.Size = New System.Drawing.Size(400, 40)
        Me.Title.TabIndex = 0
        Me.Title.Text = "PELNORIX Pro Basketball"
        Me.Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PlayButton
        '
        Me.PlayButton.Location = New System.Drawing.Point(112, 80)
        Me.PlayButton.Name = "PlayButton"
        Me.PlayButton.Size = New System.Drawing.Size(200, 35)
        Me.PlayButton.TabIndex = 1
        Me.PlayButton.Text = "PLAY A GAME"
        '
        'DevelopButton
        '
        Me.DevelopButton.Location = New System.Drawing.Point(112, 125)
        Me.DevelopButton.Name = "DevelopButton"
        Me.DevelopButton.Size = New System.Drawing.Size(200, 35)
        Me.DevelopButton.TabIndex = 2
        Me.DevelopButton.Text = "DEVELOP PLAYERS"
        '
        'TradeButton
        '
        Me.TradeButton.Location = New System.Drawing.Point(112, 170)
        Me.TradeButton.Name = "TradeButton"
        Me.TradeButton.Size = New System.Drawing.Size(200, 35)
        Me.TradeButton.TabIndex = 3
        Me.TradeButton.Text = "TRADE PLAYERS"
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(112, 215)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(200, 35)
        Me.ExitButton.TabIndex = 4
        Me.ExitButton.Text = "EXIT"
        '
        'Intro
        '
        Me.ClientSize = New System.Drawing.Size(424, 272)
        Me.Controls.Add(Me.Title)
        Me.Controls.Add(Me.PlayButton)
        Me.Controls.Add(Me.DevelopButton)
        Me.Controls.Add(Me.TradeButton)
        Me.Controls.Add(Me.ExitButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Intro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PELNORIX Pro Basketball"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Title As System.Windows.Forms.Label
    Friend WithEvents PlayButton As System.Windows.Forms.Button
    Friend WithEvents DevelopButton As System.Windows.Forms.Button
    Friend WithEvents TradeButton As System.Windows.Forms.Button
    Friend WithEvents ExitButton As System.Windows.Forms.Button
End Class
