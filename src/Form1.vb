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
   ''' <summary>
   ''' Holds the chat transcript: SendQuestion appends each question and answer here, GetNews
   ''' appends headlines, and the save, load and speak buttons read or replace its text.
   ''' </summary>
   Friend WithEvents TextBox2 As SimpleRTB
   ''' <summary>
   ''' Holds the question being typed: SendQuestion sends its trimmed text, and Clear All empties it
   ''' along with the transcript.
   ''' </summary>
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
   ' --------------------------------------------------------------------------------------------
   '   START AND CLOSE
   ' --------------------------------------------------------------------------------------------
   Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
      ' Opacity is set to 1 when loading starts.
      Opacity = 1
      Text = AppTitleAndVersion(True)
      ' The text boxes fill their halves, under the option group boxes, which start hidden.
      TextBox1.Dock = DockStyle.Fill
      TextBox2.Dock = DockStyle.Fill
      TextBox1.SendToBack()
      TextBox2.SendToBack()
      ' Hides the six option panels, so the window opens showing only the chat; a double-click on
      ' the chat group shows them again.
      ShowOptions(False)
      ' Settings are loaded first, so the key, keyword and other options are in place before the
      ' model list, voices and recognizer are built from them.
      Load_INI()
      ' Called directly because EventsAreEnabled is still false here, so the key box's TextChanged
      ' handler skips its own refill.
      InitComboBoxModels(cbGptModel)
      TTSL_FillComboBoxVoices(cbVoice)
      ' Falls back to the first keyword when the settings chose none; this needs the combo box to
      ' hold at least one item.
      If cbKeywords.SelectedIndex < 0 Then cbKeywords.SelectedIndex = 0
      ' Recognition is set up once here; Keyword_Changed skips its own call until EventsAreEnabled
      ' is set.
      SR_Initialize()
      ' Set last, so the change handlers ignore the values written to controls during setup and
      ' only react to the user.
      EventsAreEnabled = True
   End Sub

   Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
      ' Runs on every close, whatever its reason, and the close is never cancelled.
      Save_INI()
   End Sub

   ' --------------------------------------------------------------------------------------------
   '   CHAT
   ' --------------------------------------------------------------------------------------------
   Private Async Sub Chk_SendQuestion_Click(sender As Object, e As EventArgs) Handles Chk_SendQuestion.Click
      Await SendQuestion()
   End Sub

   ' The button stays checked while the answer is awaited; the window stays alive meanwhile.
   Friend Async Function SendQuestion() As Task
      ' Leading and trailing spaces are dropped, so a question of only blanks counts as empty and
      ' nothing is sent.
      Dim question As String = TextBox1.Text.Trim
      ' Checked serves as a busy flag: a second send while an answer is awaited returns here, so
      ' only one request runs at a time.
      If question = "" OrElse Chk_SendQuestion.Checked Then Return
      Chk_SendQuestion.Checked = True
      StatusLabel.Text = ""
      Try
         Dim answer As String = Await OpenAI_Ask(question)
         ' The question and answer are appended only after the answer arrives, each followed by a
         ' line break, with a blank line after each pair.
         TextBox2.AppendText(question & vbLf & answer & vbLf & vbLf)
         ' The count and cost come from TotalTokens after this request; the cost keeps four
         ' decimals, so 0.00123 shows as 0.0012 USD.
         Lbl_Tokens.Text = TotalTokens.ToString(GCI) & " tokens  " &
            OpenAI_CostUSD(TotalTokens, cbGptModel.Text).ToString("0.0000", GCI) & " USD"
         ' The answer is spoken when either text-to-speech or phone mode is on.
         If Chk_TTS.Checked Or ChkPhone.Checked Then TTSL_SpeakText(answer)
      Catch ex As Exception
         ' A failed request shows its message in the status label and appends nothing to the
         ' transcript.
         StatusLabel.Text = ex.Message
         Sound_Error()
      End Try
      ' Reached after success and after a caught error alike, so the busy flag is always cleared
      ' and the next question can be sent.
      Chk_SendQuestion.Checked = False
   End Function

   Private Sub Chk_ClearAll_Click(sender As Object, e As EventArgs) Handles Chk_ClearAll.Click
      TextBox1.Clear()
      TextBox2.Clear()
      Conversation.Clear()
   End Sub

   Private Sub Chk_TTS_Click(sender As Object, e As EventArgs) Handles Chk_TTS.Click
      ' The handler flips Checked itself, and the new state decides whether speech starts or
      ' stops; turning it off also cuts off any speech in progress.
      Chk_TTS.Checked = Not Chk_TTS.Checked
      If Chk_TTS.Checked Then
         Sound_TTSstart()
      Else
         Sound_TTSstop()
         TTSL_CancelSpeak()
      End If
   End Sub

   Private Sub ChkSpeechText_Click(sender As Object, e As EventArgs) Handles ChkSpeechText.Click
      ' One button both starts and stops speech: it speaks the transcript's selection if there is
      ' one, or else the whole transcript.
      If TTSL_IsSpeaking() Then
         TTSL_CancelSpeak()
      Else
         TTSL_SpeakText(If(TextBox2.SelectionLength > 0, TextBox2.SelectedText, TextBox2.Text))
      End If
   End Sub

   ' In phone mode dictation sends what it hears, and the answer is spoken.
   Private Sub ChkPhone_Click(sender As Object, e As EventArgs) Handles ChkPhone.Click
      ChkPhone.Checked = Not ChkPhone.Checked
      If ChkPhone.Checked Then Sound_StartPhoneCall()
   End Sub

   ' The model list follows the key, keeping the chosen model when it is still listed.
   Private Sub txt_OpenAiKey_TextChanged(sender As Object, e As EventArgs) Handles txt_OpenAiKey.TextChanged
      If Not EventsAreEnabled Then Return
      Dim chosen As String = cbGptModel.Text
      InitComboBoxModels(cbGptModel)
      ' A model that is missing from the rebuilt list is dropped, and the box keeps whatever
      ' InitComboBoxModels chose.
      If cbGptModel.Items.Contains(chosen) Then cbGptModel.Text = chosen
   End Sub

   Private Sub Keys_DoubleClick(sender As Object, e As EventArgs) Handles txt_OpenAiKey.DoubleClick, txt_NeuralVoicesKey.DoubleClick
      ' The sender is cast to TextBox, so this handler suits only the two key boxes it is wired
      ' to.
      CType(sender, TextBox).SelectAll()
   End Sub

   ' The left button asks for a file; the right one uses GalbeNo_Chat.txt beside the program.
   Private Sub Chk_Save_MouseUp(sender As Object, e As MouseEventArgs) Handles Chk_Save.MouseUp
      Dim file As String = ChatFileName(e.Button, New SaveFileDialog())
      ' An empty name means the dialog was cancelled, and then nothing is written; an existing
      ' file is overwritten.
      If file <> "" Then IO.File.WriteAllText(file, TextBox2.Text)
   End Sub

   Private Sub Chk_Load_MouseUp(sender As Object, e As MouseEventArgs) Handles Chk_Load.MouseUp
      Dim file As String = ChatFileName(e.Button, New OpenFileDialog())
      ' Exists matters for the right-button path, whose fixed file may not have been saved yet.
      If file <> "" AndAlso IO.File.Exists(file) Then TextBox2.Text = IO.File.ReadAllText(file)
   End Sub

   Private Function ChatFileName(button As MouseButtons, dialog As FileDialog) As String
      ' On the right button the dialog is never shown and the name is the fixed chat file in the
      ' program's folder.
      If button = MouseButtons.Right Then
         Sound_SaveLoadWithButtonRight()
         Return IO.Path.Combine(My.Application.Info.DirectoryPath, "GalbeNo_Chat.txt")
      End If
      dialog.Filter = "Text files|*.txt|All files|*.*"
      ' Any result but OK returns an empty name, which both callers take as "do nothing".
      If dialog.ShowDialog() <> DialogResult.OK Then Return ""
      Return dialog.FileName
   End Function

   ' --------------------------------------------------------------------------------------------
   '   KEYWORD AND DICTATION
   ' --------------------------------------------------------------------------------------------
   ' Recognition runs on either way; the switch only decides whether the keyword starts dictation.
   Private Sub Chk_MicKeywordEnabled_Click(sender As Object, e As EventArgs) Handles Chk_MicKeywordEnabled.Click
      Chk_MicKeywordEnabled.Checked = Not Chk_MicKeywordEnabled.Checked
   End Sub

   Private Sub Keyword_Changed(sender As Object, e As EventArgs) Handles cbKeywords.SelectedIndexChanged, Chk_KeywordHard.CheckedChanged
      ' Both the keyword choice and the hard-keyword option rebuild recognition, but only after
      ' Load has finished.
      If EventsAreEnabled Then SR_Initialize()
   End Sub

   Private Sub Chk_DICT_Click(sender As Object, e As EventArgs) Handles Chk_DICT.Click
      ' Checked is read as whether dictation runs now: a checked box stops dictation, an unchecked
      ' one starts it.
      If Chk_DICT.Checked Then DICT_Stop() Else DICT_Start()
   End Sub

   ' --------------------------------------------------------------------------------------------
   '   VOICE COMMANDS
   ' --------------------------------------------------------------------------------------------
   Private Sub Chk_ShowCommands_Click(sender As Object, e As EventArgs) Handles Chk_ShowCommands.Click
      ' The same button toggles the commands window, and Form2_IsVisible records which state was
      ' chosen.
      If Form2.Visible Then
         Form2.Hide()
         Form2_IsVisible = False
         Return
      End If
      ' Owned forms stay above their owner and are minimized and closed with it.
      Form2.Owner = Me
      Form2.Location = New Point(Form2_PositionX, Form2_PositionY)
      Form2.Show()
      ' The position is adjusted after Show, starting from the stored coordinates.
      LimitFormPosition(Form2)
      Form2.Opacity = 1
      Form2.ShowVoiceCommands()
      Form2_IsVisible = True
   End Sub

   Private Sub Chk_EditCommands_Click(sender As Object, e As EventArgs) Handles Chk_EditCommands.Click
      Process.Start(VoiceCommandsFileName())
   End Sub

   ' --------------------------------------------------------------------------------------------
   '   EDIT MENU
   ' --------------------------------------------------------------------------------------------
   ' The menu acts on the text box that opened it.
   Private Function EditBox() As SimpleRTB
      ' The cast needs the menu to be opened from a SimpleRTB; every edit command below goes
      ' through this box.
      Return CType(MenuStrip_Edit.SourceControl, SimpleRTB)
   End Function

   Private Sub MenuStrip_Edit_Undo_Click(sender As Object, e As EventArgs) Handles MenuStrip_Edit_Undo.Click
      EditBox.Undo()
   End Sub
   Private Sub MenuStrip_Edit_Redo_Click(sender As Object, e As EventArgs) Handles MenuStrip_Edit_Redo.Click
      EditBox.Redo()
   End Sub
   Private Sub MenuStrip_Edit_Cut_Click(sender As Object, e As EventArgs) Handles MenuStrip_Edit_Cut.Click
      EditBox.Cut()
   End Sub
   Private Sub MenuStrip_Edit_Copy_Click(sender As Object, e As EventArgs) Handles MenuStrip_Edit_Copy.Click
      EditBox.Copy()
   End Sub
   Private Sub MenuStrip_Edit_Paste_Click(sender As Object, e As EventArgs) Handles MenuStrip_Edit_Paste.Click
      EditBox.Paste()
   End Sub
   Private Sub MenuStrip_Edit_Delete_Click(sender As Object, e As EventArgs) Handles MenuStrip_Edit_Delete.Click
      ' Replacing the selection with nothing deletes it; with no selection the text stays as it
      ' is.
      EditBox.SelectedText = ""
   End Sub
   Private Sub MenuStrip_Edit_SelectAll_Click(sender As Object, e As EventArgs) Handles MenuStrip_Edit_SelectAll.Click
      EditBox.SelectAll()
   End Sub

   Private Sub MenuStrip_Edit_Find_Click(sender As Object, e As EventArgs) Handles MenuStrip_Edit_Find.Click
      ' A cancelled input box returns an empty string, and FindNext ignores that.
      FindNext(EditBox, InputBox("Text to find", "Find"))
   End Sub

   ' Selects the next match after the caret, or the first one when none follows.
   Friend Sub FindNext(box As SimpleRTB, what As String)
      If what = "" Then Return
      ' The search starts just past the current selection, so repeated finds move forward: in
      ' "abcabc", with "abc" selected at 0, the search from 3 finds 3, and the next search from 6
      ' fails and wraps to 0.
      Dim i As Integer = box.Text.IndexOf(what, box.SelectionStart + box.SelectionLength)
      If i < 0 Then i = box.Text.IndexOf(what)
      If i >= 0 Then box.Select(i, what.Length)
   End Sub

   Private Sub MenuStrip_Edit_Replace_Click(sender As Object, e As EventArgs) Handles MenuStrip_Edit_Replace.Click
      Dim what As String = InputBox("Text to replace", "Replace")
      If what = "" Then Return
      ' An empty second answer, also given by Cancel, removes every match.
      ReplaceAll(EditBox, what, InputBox("Replace """ & what & """ with", "Replace"))
   End Sub

   Friend Sub ReplaceAll(box As SimpleRTB, what As String, replacement As String)
      ' String.Replace is case-sensitive and swaps every match at once.
      box.Text = box.Text.Replace(what, replacement)
      Sound_ReplaceAll()
   End Sub

   Private Sub MenuStrip_Edit_ChangeFont_Click(sender As Object, e As EventArgs) Handles MenuStrip_Edit_ChangeFont.Click
      ' The dialog opens on the current font, but only its family name is kept; each box keeps its
      ' own size and style.
      Using dialog As New FontDialog With {.Font = EditBox.Font}
         If dialog.ShowDialog() <> DialogResult.OK Then Return
         FontType = dialog.Font.Name
      End Using
      ApplyFontType()
   End Sub

   Friend Sub ApplyFontType()
      ' FontType is Nothing until a font is chosen or loaded, and then the boxes keep their fonts.
      If String.IsNullOrEmpty(FontType) Then Return
      TextBox1.Font = New Font(FontType, TextBox1.Font.Size, TextBox1.Font.Style)
      TextBox2.Font = New Font(FontType, TextBox2.Font.Size, TextBox2.Font.Style)
   End Sub

   Private Sub MenuStrip_Edit_SearchWithGoogle_Click(sender As Object, e As EventArgs) Handles MenuStrip_Edit_SearchWithGoogle.Click
      ' The selection is escaped so spaces and symbols survive in the query; an empty selection
      ' searches for nothing.
      Process.Start("https://www.google.com/search?q=" & Uri.EscapeDataString(EditBox.SelectedText))
   End Sub

   ' Ctrl+wheel zooms the box; its new factor goes to both boxes.
   Private Sub TextBoxes_MouseWheel(sender As Object, e As MouseEventArgs) Handles TextBox1.MouseWheel, TextBox2.MouseWheel
      ' Wheel turns without Ctrl leave zoom to the box's normal scrolling.
      If Not My.Computer.Keyboard.CtrlKeyDown Then Return
      ' The factor comes from the box under the mouse and is then copied to both, so the two boxes
      ' always share one zoom.
      Dim zoom As Single = CType(sender, SimpleRTB).ZoomFactor
      For Each box As SimpleRTB In {TextBox1, TextBox2}
         box.SaveScroll()
         ' A different value is set first, so each box applies the factor even when it already
         ' holds that value.
         box.ZoomFactor = 0.1
         box.ZoomFactor = zoom
         box.RestoreScroll()
      Next
   End Sub

   ' --------------------------------------------------------------------------------------------
   '   OPTION PANELS
   ' --------------------------------------------------------------------------------------------
   Private Sub GroupBox_Chat_DoubleClick(sender As Object, e As EventArgs) Handles GroupBox_Chat.DoubleClick
      ' GroupBox3 stands for all six panels, which ShowOptions always shows or hides together.
      ShowOptions(Not GroupBox3.Visible)
   End Sub

   Private Sub ShowOptions(visible As Boolean)
      For Each box As GroupBox In {GroupBox3, GroupBox4, GroupBox5, GroupBox6, GroupBox7, GroupBox8}
         box.Visible = visible
      Next
   End Sub

   ' A click on a panel takes the focus off the boxes, so a typed value is taken.
   Private Sub GroupBoxes_Click(sender As Object, e As EventArgs) Handles GroupBox1.Click, GroupBox2.Click, GroupBox3.Click, GroupBox4.Click, GroupBox5.Click, GroupBox6.Click, GroupBox7.Click, GroupBox8.Click
      ActiveControl = Nothing
   End Sub

   ' --------------------------------------------------------------------------------------------
   '   WEB LINKS, SAVE ZIP, NEWS
   ' --------------------------------------------------------------------------------------------
   Private Sub Chk_OpenAiSite_Click(sender As Object, e As EventArgs) Handles Chk_OpenAiSite.Click
      Process.Start("https://openai.com")
   End Sub
   Private Sub Chk_OpenAiDevelopers_Click(sender As Object, e As EventArgs) Handles Chk_OpenAiDevelopers.Click
      Process.Start("https://platform.openai.com")
   End Sub
   Private Sub Chk_MoreAiTools_Click(sender As Object, e As EventArgs) Handles Chk_MoreAiTools.Click
      Process.Start("https://huggingface.co/spaces")
   End Sub

   Private Sub Chk_SaveZip_Click(sender As Object, e As EventArgs) Handles Chk_SaveZip.Click
      Using dialog As New SaveFileDialog With {.Filter = "ZIP files|*.zip", .FileName = "GalbeNo.zip"}
         If dialog.ShowDialog() = DialogResult.OK Then SaveZip(dialog.FileName)
      End Using
   End Sub

   ' Every file of the program's folder but the private data and the ZIP itself.
   Friend Sub SaveZip(zipName As String)
      Dim folder As String = My.Application.Info.DirectoryPath
      ' The full path lets the name be compared with the full paths that GetFiles returns for the
      ' absolute program folder.
      Dim zipFull As String = IO.Path.GetFullPath(zipName)
      ' ZipArchiveMode.Create fails on an existing file, so an older archive is deleted first.
      If IO.File.Exists(zipFull) Then IO.File.Delete(zipFull)
      Using zip As IO.Compression.ZipArchive = IO.Compression.ZipFile.Open(zipFull, IO.Compression.ZipArchiveMode.Create)
         ' Subfolders are searched too, so the archive keeps the folder tree.
         For Each file As String In IO.Directory.GetFiles(folder, "*", IO.SearchOption.AllDirectories)
            Dim name As String = IO.Path.GetFileName(file)
            ' The settings and chat files are skipped by name in any subfolder; the archive itself
            ' is skipped when it is saved inside the folder.
            If name = "GalbeNo.ini" OrElse name = "GalbeNo_Chat.txt" OrElse IO.Path.GetFullPath(file) = zipFull Then Continue For
            ' Entry names are relative to the program folder: with folder C:\App, the file
            ' C:\App\sub\a.txt becomes sub\a.txt.
            IO.Compression.ZipFileExtensions.CreateEntryFromFile(zip, file, file.Substring(folder.Length + 1))
         Next
      End Using
   End Sub

   ' NEWS_FEED_URL points at another RSS feed, such as a local one.
   Private Async Sub Chk_GetNews_Click(sender As Object, e As EventArgs) Handles Chk_GetNews.Click
      Await GetNews()
   End Sub

   Friend Async Function GetNews() As Task
      Dim url As String = Environment.GetEnvironmentVariable("NEWS_FEED_URL")
      ' An unset or empty variable falls back to the built-in feed address.
      If String.IsNullOrEmpty(url) Then url = "https://feeds.bbci.co.uk/news/rss.xml"
      Try
         Dim titles As New Text.StringBuilder
         Using client As New Net.Http.HttpClient()
            ' Every item element at any depth gives the text of its direct title children; names
            ' are matched without a namespace, so only unprefixed elements count.
            For Each title As XElement In XDocument.Parse(Await client.GetStringAsync(url)).Descendants("item").Elements("title")
               titles.Append(title.Value & vbLf)
            Next
         End Using
         ' The titles are appended only after the whole feed has been read, so a failure partway
         ' through appends nothing.
         TextBox2.AppendText(titles.ToString())
         ' Headlines are spoken only when text-to-speech is on; phone mode alone does not speak
         ' them.
         If Chk_TTS.Checked Then TTSL_SpeakText(titles.ToString())
      Catch ex As Exception
         ' Network or parse errors show in the status label and play the error sound.
         StatusLabel.Text = ex.Message
         Sound_Error()
      End Try
   End Function
End Class
