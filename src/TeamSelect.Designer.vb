<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TeamSelect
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

    Friend WithEvents visitorname As System.Windows.Forms.Label
    Friend WithEvents selectvisitorbutton As System.Windows.Forms.Button
    Friend WithEvents Visitorteam As System.Windows.Forms.DataGridView
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents vrawtext As System.Windows.Forms.Label
    Friend WithEvents vaccent As System.Windows.Forms.Label
    Friend WithEvents selecthomebutton As System.Windows.Forms.Button
    Friend WithEvents homename As System.Windows.Forms.Label
    Friend WithEvents haccent As System.Windows.Forms.Label
    Friend WithEvents hrawtext As System.Windows.Forms.Label
    Friend WithEvents Advance As System.Windows.Forms.Button
    Friend WithEvents soundbutton As System.Windows.Forms.Button
    Friend WithEvents backbutton As System.Windows.Forms.Button
    Friend WithEvents exitbutton As System.Windows.Forms.Button
    Friend WithEvents hcoachbutton As System.Windows.Forms.Button
    Friend WithEvents vcoachbutton As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents vScratch As System.Windows.Forms.Button
    Friend WithEvents hscratch As System.Windows.Forms.Button
    Friend WithEvents AllowInjuries As System.Windows.Forms.CheckBox
    Friend WithEvents Speed_Sim As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents formattype As System.Windows.Forms.ComboBox
    Friend WithEvents periodclocktype As System.Windows.Forms.ComboBox
    Friend WithEvents shotclocktype As System.Windows.Forms.ComboBox
    Friend WithEvents foulouttype As System.Windows.Forms.ComboBox
    Friend WithEvents technicalfoultype As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TimeoutSituation As System.Windows.Forms.ComboBox
    Friend WithEvents HCAdv As System.Windows.Forms.CheckBox
    Friend WithEvents Hometeam As System.Windows.Forms.DataGridView
    Friend WithEvents PLNAME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents POS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents INATV As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PPG As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TWOPT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents THREEPT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RPG As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BPG As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SPG As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents D As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FPG As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents APG As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NName As System.Windows.Forms.TextBox
    Friend WithEvents NCapacity As System.Windows.Forms.TextBox
    Friend WithEvents PlayoffBox As System.Windows.Forms.CheckBox
    Friend WithEvents vjerseysel As System.Windows.Forms.Button
    Friend WithEvents hjerseysel As System.Windows.Forms.Button
End Class
