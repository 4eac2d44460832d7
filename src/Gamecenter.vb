' Declares a designer-generated partial form that binds the winmm wave-output volume functions.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Gamecenter
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' dwVolume packs two 16-bit levels, the low word for the left channel and the high word for
    ''' the right; a zero return means success.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("winmm.dll", EntryPoint:="waveOutSetVolume")> _
    Private Shared Function waveOutSetVolume(ByVal hwo As IntPtr, ByVal dwVolume As UInteger) As UInteger
    End Function

    ''' <summary>
    ''' Writes the current packed volume into pdwVolume by reference.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("winmm.dll", EntryPoint:="waveOutGetVolume")> _
    Private Shared Function waveOutGetVolume(ByVal hwo As IntPtr, ByRef pdwVolume As UInteger) As UInteger
    End Function
End Class
