Imports Microsoft.CognitiveServices.Speech
Imports Microsoft.CognitiveServices.Speech.Audio

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
   Inherits System.Windows.Forms.Form

   ''' <summary>
   ''' Until assigned, this holds FormWindowState.Normal, the enumeration's zero value.
   ''' </summary>
   Private OldWindowState As System.Windows.Forms.FormWindowState

   ''' <summary>
   ''' ReadOnly fixes only the array reference, which can be set only in a constructor or
   ''' initializer. Its elements can still be changed anywhere in the class.
   ''' </summary>
   Private ReadOnly PanelHeight() As Integer

   ''' <summary>
   ''' Friend access lets other types in the assembly read or set this. It is Nothing until
   ''' assigned, so code that reads it must handle that case.
   ''' </summary>
   Friend FontType As String

   ''' <summary>
   ''' Color is a structure, so ReadOnly means this value can be assigned only in a constructor or
   ''' field initializer. Later code can read it but never replace it.
   ''' </summary>
   Private ReadOnly HilightColor As Color

   Private components As System.ComponentModel.IContainer

   ''' <summary>
   ''' WithEvents lets Handles clauses wire these controls. Assigning a new control to one of these
   ''' fields moves its Handles-bound handlers to the new instance and detaches them from the old
   ''' one.
   ''' </summary>
   Friend WithEvents GroupBox_Chat As GroupBox
   Friend WithEvents Chk_SendQuestion As CheckBox
   Friend WithEvents Chk_Save As CheckBox
   Friend WithEvents Chk_Load As CheckBox
   Friend WithEvents TextBox2 As SimpleRTB
   Friend WithEvents TextBox1 As SimpleRTB
   Friend WithEvents Chk_ClearAll As CheckBox
   Friend WithEvents Timer1 As Timer
   Friend WithEvents txt_SlotTextFromDictation As MyTextBox
   Friend WithEvents txt_SlotGptResponse As MyTextBox
   Friend WithEvents StatusStrip1 As StatusStrip
   Friend WithEvents txt_OpenAiKey As TextBox
   Friend WithEvents Label3 As Label
   Friend WithEvents Chk_OpenAiSite As CheckBox
   Friend WithEvents Chk_DICT As CheckBox
   Friend WithEvents SplitContainer1 As SplitContainer
   Friend WithEvents Chk_Print As CheckBox
   Friend WithEvents Chk_OpenAiDevelopers As CheckBox
   Friend WithEvents Chk_SendWithCTRLEnter As CheckBox
   Friend WithEvents cbVoice As ComboBox
   Friend WithEvents cbKeywords As ComboBox
   Friend WithEvents txt_SlotExternalCommands As MyTextBox
   Friend WithEvents tkRandomness As MyTrackBar
   Friend WithEvents tkSpeed As MyTrackBar
   Friend WithEvents tkVolume As MyTrackBar
   Friend WithEvents Chk_TTS As CheckBox
   Friend WithEvents Lbl_Tokens As Label
   Friend WithEvents Chk_SaveZip As CheckBox
   Friend WithEvents MenuStrip_Edit As ContextMenuStrip
   Friend WithEvents MenuStrip_Edit_Undo As ToolStripMenuItem
   Friend WithEvents MenuStrip_Edit_Redo As ToolStripMenuItem
   Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
   Friend WithEvents MenuStrip_Edit_Cut As ToolStripMenuItem
   Friend WithEvents MenuStrip_Edit_Copy As ToolStripMenuItem
   Friend WithEvents MenuStrip_Edit_Paste As ToolStripMenuItem
   Friend WithEvents MenuStrip_Edit_Delete As ToolStripMenuItem
   Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
   Friend WithEvents MenuStrip_Edit_SelectAll As ToolStripMenuItem
   Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
   Friend WithEvents MenuStrip_Edit_Find As ToolStripMenuItem
   Friend WithEvents MenuStrip_Edit_Replace As ToolStripMenuItem
   Friend WithEvents ToolStripSeparator9 As ToolStripSeparator
   Friend WithEvents MenuStrip_Edit_ChangeFont As ToolStripMenuItem
   Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
   Friend WithEvents MenuStrip_Edit_SearchWithGoogle As ToolStripMenuItem
   Friend WithEvents Lbl_SrMessage As Label
   Friend WithEvents StatusLabel As Label
End Class
