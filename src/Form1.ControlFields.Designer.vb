Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Chk_EditCommands As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_GetNews As CheckBox
    Friend WithEvents Label6 As Label
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents lbl_SlotExternalCommands As Label
    Friend WithEvents lbl_SlotGptResponse As Label
    Friend WithEvents lbl_SlotTextFromDictation As Label
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Chk_MicKeywordEnabled As CheckBox
    Friend WithEvents Chk_ShowCommands As CheckBox
    Friend WithEvents Label1 As Label
    Friend WithEvents lbl_GptModel As Label
    Friend WithEvents cbGptModel As ComboBox
    Friend WithEvents CB_NeuralLanguages As ComboBox
    Friend WithEvents CB_NeuralVoices As ComboBox
    Friend WithEvents CB_NeuralStyles As ComboBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents tkNeuralPitch As MyTrackBar
    Friend WithEvents tkNeuralSpeed As MyTrackBar
    Friend WithEvents tkNeuralVolume As MyTrackBar
    Friend WithEvents ChkSpeechText As CheckBox
    Friend WithEvents txt_NeuralVoicesKey As TextBox
    Friend WithEvents Chk_NeuralVoicesEnable As CheckBox
    Friend WithEvents lbl_SlotStatusFromDictation As Label
    Friend WithEvents txt_SlotStatusFromDictation As MyTextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txt_SlotCommandsToDictation As MyTextBox
    Friend WithEvents tkConfidence As MyTrackBar
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents txt_SlotCommandsToPlayer As MyTextBox
    Friend WithEvents txt_SlotResponsesFromPlayer As MyTextBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Chk_MoreAiTools As CheckBox
    Friend WithEvents Chk_ActionsVocalFeedback As CheckBox
    Friend WithEvents tkActionsPrecision As MyTrackBar
    Friend WithEvents Txt_DebugInfo As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Chk_KeywordHard As CheckBox
    Friend WithEvents ChkPhone As CheckBox
End Class
