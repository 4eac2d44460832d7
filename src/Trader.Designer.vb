<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Trader
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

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

    Friend WithEvents Visitorteam As DataGridView
    Friend WithEvents PLNAME As DataGridViewTextBoxColumn
    Friend WithEvents POS As DataGridViewTextBoxColumn
    Friend WithEvents INATV As DataGridViewTextBoxColumn
    Friend WithEvents PPG As DataGridViewTextBoxColumn
    Friend WithEvents TWOPT As DataGridViewTextBoxColumn
    Friend WithEvents THREEPT As DataGridViewTextBoxColumn
    Friend WithEvents FT As DataGridViewTextBoxColumn
    Friend WithEvents RPG As DataGridViewTextBoxColumn
    Friend WithEvents BPG As DataGridViewTextBoxColumn
    Friend WithEvents SPG As DataGridViewTextBoxColumn
    Friend WithEvents D As DataGridViewTextBoxColumn
    Friend WithEvents FPG As DataGridViewTextBoxColumn
    Friend WithEvents APG As DataGridViewTextBoxColumn
    Friend WithEvents HT As DataGridViewTextBoxColumn
    Friend WithEvents WT As DataGridViewTextBoxColumn
    Friend WithEvents A_SELECT As Button
    Friend WithEvents visitorname As Label
    Friend WithEvents homename As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents EXITBUTTON As Button
    Friend WithEvents BACKBUTTON As Button
    Friend WithEvents B_RAWTEXT As Label
    Friend WithEvents B_SELECT As Button
    Friend WithEvents A_RAWTEXT As Label
    Friend WithEvents vaccent As Label
    Friend WithEvents OpenFileDialog2 As OpenFileDialog
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents haccent As Label
    Friend WithEvents DataGridViewTextBoxColumn26 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As DataGridViewTextBoxColumn
    Friend WithEvents Hometeam As DataGridView
    Friend WithEvents A_SAVE As Button
    Friend WithEvents B_SAVE As Button
    Friend WithEvents A_Copy As Button
    Friend WithEvents A_PASTE As Button
    Friend WithEvents B_PASTE As Button
    Friend WithEvents B_COPY As Button
    Friend WithEvents TRADE As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
End Class
