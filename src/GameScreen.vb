' Declares the designer-generated half of a Windows Forms game screen, with one field per control
' and two winmm.dll imports for reading and setting the wave-output volume. Every control field is
' Nothing until the controls are created and assigned. Because each field is WithEvents, handlers
' elsewhere in this partial class can bind to the controls through Handles clauses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GameScreen
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means that assigning a new control to one of these fields detaches Handles-clause
    ''' handlers from the old instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents Scoretab As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents clock As Label
    Friend WithEvents pxp As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents perscoreboard As Label
    Friend WithEvents hscoreboard As Label
    Friend WithEvents vscoreboard As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents vboxtitle As Label
    Friend WithEvents vbox1 As Label
    Friend WithEvents vbox3 As Label
    Friend WithEvents vbox2 As Label
    Friend WithEvents ROLLBUTTON As Button
    Friend WithEvents visitoroffense As DataGridView
    Friend WithEvents vdscoresheet As DataGridView
    Friend WithEvents visitordefense As DataGridView
    Friend WithEvents voscoresheet As DataGridView
    Friend WithEvents vgscoresheet As DataGridView
    Friend WithEvents visitorgoalie As DataGridView
    Friend WithEvents Label19 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents visitorname As Label
    Friend WithEvents vbox4 As Label
    Friend WithEvents hbox4 As Label
    Friend WithEvents hbox3 As Label
    Friend WithEvents hbox2 As Label
    Friend WithEvents hbox1 As Label
    Friend WithEvents hboxtitle As Label
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents PLAYERSELECTOR As ComboBox
    Friend WithEvents hshotscoreboard As Label
    Friend WithEvents vshotscoreboard As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents whitediceshow As Label
    Friend WithEvents yellowdiceshow As Label
    Friend WithEvents reddiceshow As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents homename As Label
    Friend WithEvents hgscoresheet As DataGridView
    Friend WithEvents Homegoalie As DataGridView
    Friend WithEvents hdscoresheet As DataGridView
    Friend WithEvents Homedefense As DataGridView
    Friend WithEvents hoscoresheet As DataGridView
    Friend WithEvents Homeoffense As DataGridView
    Friend WithEvents h3hibb As Label
    Friend WithEvents v2hibb As Label
    Friend WithEvents v2lobb As Label
    Friend WithEvents h3lobb As Label
    Friend WithEvents v2cwinlo As Label
    Friend WithEvents h3cwinlo As Label
    Friend WithEvents v2cwinhi As Label
    Friend WithEvents h3cwinhi As Label
    Friend WithEvents center As Label
    Friend WithEvents hlobb As Label
    Friend WithEvents hhibb As Label
    Friend WithEvents vlobb As Label
    Friend WithEvents vhibb As Label
    Friend WithEvents vhicircle As Label
    Friend WithEvents vlocircle As Label
    Friend WithEvents hlocircle As Label
    Friend WithEvents hhicircle As Label
    Friend WithEvents vcrease As Label
    Friend WithEvents hcrease As Label
    Friend WithEvents vhiwin As Label
    Friend WithEvents vlowin As Label

    ''' <summary>
    ''' dwVolume packs the left channel into the low 16 bits and the right channel into the high 16
    ''' bits, each from 0 to &amp;HFFFF. For example, half volume on both channels is (&amp;H8000UI
    ''' &lt;&lt; 16) Or &amp;H8000UI, which is &amp;H80008000UI. A return value of zero means
    ''' success.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("winmm.dll", EntryPoint:="waveOutSetVolume")>
    Private Shared Function waveOutSetVolume(hwo As IntPtr, dwVolume As UInteger) As UInteger
    End Function

    ''' <summary>
    ''' ByRef lets the native call write the volume back in the same packed form. The left level is
    ''' then pdwVolume And &amp;HFFFFUI, and the right level is pdwVolume &gt;&gt; 16.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("winmm.dll", EntryPoint:="waveOutGetVolume")>
    Private Shared Function waveOutGetVolume(hwo As IntPtr, ByRef pdwVolume As UInteger) As UInteger
    End Function
End Class
