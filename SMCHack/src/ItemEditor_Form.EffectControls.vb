Partial Public Class ItemEditor_Form
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Each control is declared WithEvents so methods of this class can attach to its events with
    ''' Handles clauses. Assigning a different control to one of these fields moves those handlers
    ''' to the new control, so swap controls only through the field.
    ''' </summary>
    Private WithEvents StatusBlind_Check As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Each CheckBox keeps its own Checked value, so any mix of the status and element boxes can be
    ''' on at the same time, unlike the Target radio buttons below.
    ''' </summary>
    Private WithEvents StatusPoison_Check As System.Windows.Forms.CheckBox
    Private WithEvents Elem7_Check As System.Windows.Forms.CheckBox
    Private WithEvents Elem6_Check As System.Windows.Forms.CheckBox
    Private WithEvents Elem5_Check As System.Windows.Forms.CheckBox
    Private WithEvents ElemSacred_Check As System.Windows.Forms.CheckBox
    Private WithEvents ElemDarkness_Check As System.Windows.Forms.CheckBox
    Private WithEvents ElemLightning_Check As System.Windows.Forms.CheckBox
    Private WithEvents ElemIce_Check As System.Windows.Forms.CheckBox
    Private WithEvents ElemFire_Check As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' RacialProp_OptionBox, Properties_OptionBox and Target_OptionBox use the OptionBox.OptionBox
    ''' type rather than a Windows Forms class, so the events they raise and how they lay out their
    ''' children come from that type.
    ''' </summary>
    Private WithEvents RacialProp_OptionBox As OptionBox.OptionBox
    Private WithEvents RacialUndead_Check As System.Windows.Forms.CheckBox
    Private WithEvents RacialMage_Check As System.Windows.Forms.CheckBox
    Private WithEvents RacialSlime_Check As System.Windows.Forms.CheckBox
    Private WithEvents RacialGiant_Check As System.Windows.Forms.CheckBox
    Private WithEvents RacialSpirit_Check As System.Windows.Forms.CheckBox
    Private WithEvents RacialReptile_Check As System.Windows.Forms.CheckBox
    Private WithEvents RacialMachine_Check As System.Windows.Forms.CheckBox
    Private WithEvents RacialDragon_Check As System.Windows.Forms.CheckBox
    Private WithEvents Properties_OptionBox As OptionBox.OptionBox
    ''' <summary>
    ''' A Panel is a parent container, so hiding, disabling or moving CombatEffect_Panel,
    ''' ItemSpecs_Panel, ItemEffect_Panel or Description_Panel does the same to every control placed
    ''' inside it.
    ''' </summary>
    Private WithEvents CombatEffect_Panel As System.Windows.Forms.Panel
    Private WithEvents OMetallic_Check As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Throwable is a CheckBox like its neighbours but lacks the _Check suffix, so code that finds
    ''' check boxes by name suffix will skip it.
    ''' </summary>
    Private WithEvents Throwable As System.Windows.Forms.CheckBox
    Private WithEvents Value_Label As System.Windows.Forms.Label
    ''' <summary>
    ''' TextBox.Text is always a String, and the box accepts any characters by default, so
    ''' Value_Text, Byte1_Text and Byte2_Text hand their readers only text to parse; letters or an
    ''' empty box are not blocked by the control itself.
    ''' </summary>
    Private WithEvents Value_Text As System.Windows.Forms.TextBox
    Private WithEvents Properties_Label As System.Windows.Forms.Label
    ''' <summary>
    ''' A ComboBox reports SelectedIndex as -1 when nothing is chosen, so readers of
    ''' Properties_Combo, Effect_Combo, Code_Combo and Description_Combo meet that value before
    ''' items are loaded or after the selection is cleared.
    ''' </summary>
    Private WithEvents Properties_Combo As System.Windows.Forms.ComboBox
    Private WithEvents Target_OptionBox As OptionBox.OptionBox
    ''' <summary>
    ''' Target0 to Target7 are radio buttons, unlike the check boxes around them. Windows Forms lets
    ''' only one radio button in the same parent container be checked at a time, so they must share
    ''' one container to stay a single choice.
    ''' </summary>
    Private WithEvents Target0_Check As System.Windows.Forms.RadioButton
    Private WithEvents Target1_Check As System.Windows.Forms.RadioButton
    Private WithEvents Target2_Check As System.Windows.Forms.RadioButton
    Private WithEvents Target3_Check As System.Windows.Forms.RadioButton
    Private WithEvents Target4_Check As System.Windows.Forms.RadioButton
    Private WithEvents Target5_Check As System.Windows.Forms.RadioButton
    Private WithEvents Target6_Check As System.Windows.Forms.RadioButton
    Private WithEvents Target7_Check As System.Windows.Forms.RadioButton
    Private WithEvents Effect_Label As System.Windows.Forms.Label
    Private WithEvents Code_Label As System.Windows.Forms.Label
    Private WithEvents Effect_Combo As System.Windows.Forms.ComboBox
    Private WithEvents Code_Combo As System.Windows.Forms.ComboBox
    Private WithEvents Byte1_Label As System.Windows.Forms.Label
    Private WithEvents Byte1_Text As System.Windows.Forms.TextBox
    Private WithEvents Byte1Expl_Label As System.Windows.Forms.Label
    ''' <summary>
    ''' IgnoreWalls_Check and Byte3b7_Check sit among the byte fields but are CheckBoxes, so each
    ''' gives a single on/off value rather than typed text.
    ''' </summary>
    Private WithEvents IgnoreWalls_Check As System.Windows.Forms.CheckBox
    Private WithEvents Byte2_Label As System.Windows.Forms.Label
    Private WithEvents Byte3b7_Check As System.Windows.Forms.CheckBox
    Private WithEvents Byte2_Text As System.Windows.Forms.TextBox
    Private WithEvents ItemSpecs_Panel As System.Windows.Forms.Panel
    Private WithEvents ItemEffect_Panel As System.Windows.Forms.Panel
    Private WithEvents ElemStatusNote_Label As System.Windows.Forms.Label
    Private WithEvents Description_Panel As System.Windows.Forms.Panel
    Private WithEvents Description_Label As System.Windows.Forms.Label
    Private WithEvents Description_Combo As System.Windows.Forms.ComboBox
    Private WithEvents OShieldPlus_Check As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Apply_Button, UndoItem_Button and UndoAll_Button act only through methods attached to their
    ''' Click events via these WithEvents fields.
    ''' </summary>
    Private WithEvents Apply_Button As System.Windows.Forms.Button
    Private WithEvents UndoItem_Button As System.Windows.Forms.Button
    Private WithEvents UndoAll_Button As System.Windows.Forms.Button
    Private WithEvents DShieldPlus_Check As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Declaring a field creates no control, so a CheckBox object must still be assigned to
    ''' HitAnim_Check before its events can reach any handler.
    ''' </summary>
    Private WithEvents HitAnim_Check As System.Windows.Forms.CheckBox
#End Region

End Class
