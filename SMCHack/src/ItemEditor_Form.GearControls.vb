Option Strict Off
Option Explicit On
Partial Public Class ItemEditor_Form
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Every control is declared WithEvents so that Handles clauses in this class can bind to it.
    ''' Assigning a different control to one of these fields moves those handlers to the new control
    ''' and detaches them from the old one.
    ''' </summary>
    Private WithEvents AttackBase_Label As System.Windows.Forms.Label
    ''' <summary>
    ''' UpdateForm sets each CheckBox inside this box from the bit of gear byte 0 named by its Tag,
    ''' only for items 0 to 95; children that are not CheckBoxes are skipped.
    ''' </summary>
    Private WithEvents Byte0_OptionBox As OptionBox.OptionBox
    ''' <summary>
    ''' Like the other B0 boxes, its Tag equals the digit in its name, and that is the bit
    ''' UpdateForm reads.
    ''' </summary>
    Private WithEvents B0_5_Check As System.Windows.Forms.CheckBox
    Private WithEvents B0_4_Check As System.Windows.Forms.CheckBox
    Private WithEvents B0_3_Check As System.Windows.Forms.CheckBox
    Private WithEvents B0_2_Check As System.Windows.Forms.CheckBox
    Private WithEvents B0_1_Check As System.Windows.Forms.CheckBox
    Private WithEvents B0_0_Check As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' DefensePerc_Text and DefenseBase_Text write bytes 2 and 1 of the 8-byte gear record, the
    ''' same bytes the attack fields use; the percentage keeps bit 7 of byte 2.
    ''' </summary>
    Private WithEvents DefensePerc_Text As System.Windows.Forms.TextBox
    Private WithEvents DefenseBase_Text As System.Windows.Forms.TextBox
    Private WithEvents MagDefPerc_Label As System.Windows.Forms.Label
    Private WithEvents MagDefBase_Label As System.Windows.Forms.Label
    Private WithEvents DefensePerc_Label As System.Windows.Forms.Label
    Private WithEvents DefenseBase_Label As System.Windows.Forms.Label
    Private WithEvents OK_Button As System.Windows.Forms.Button
    Private WithEvents Cancel_Button As System.Windows.Forms.Button
    ''' <summary>
    ''' Item_Changed shows this panel only for items 0 to 175, which have gear records.
    ''' </summary>
    Private WithEvents Properties_Panel As System.Windows.Forms.Panel
    Private WithEvents Str_Label As System.Windows.Forms.Label
    Private WithEvents Agi_Label As System.Windows.Forms.Label
    Private WithEvents Vit_Label As System.Windows.Forms.Label
    Private WithEvents Wis_Label As System.Windows.Forms.Label
    Private WithEvents Will_Label As System.Windows.Forms.Label
    ''' <summary>
    ''' FillLists captions its CheckBoxes by Tag: tags 0 to 13 get 7-byte names, and tags 14 and 15
    ''' get 6-byte names in parentheses.
    ''' </summary>
    Private WithEvents Equip_OptionBox As OptionBox.OptionBox
    ''' <summary>
    ''' Every Char box has AutoCheck turned off in the designer, so a click does not toggle it.
    ''' </summary>
    Private WithEvents Char0_Check As System.Windows.Forms.CheckBox
    Private WithEvents Char1_Check As System.Windows.Forms.CheckBox
    Private WithEvents Char2_Check As System.Windows.Forms.CheckBox
    Private WithEvents Char3_Check As System.Windows.Forms.CheckBox
    Private WithEvents Char4_Check As System.Windows.Forms.CheckBox
    Private WithEvents Char5_Check As System.Windows.Forms.CheckBox
    Private WithEvents Char6_Check As System.Windows.Forms.CheckBox
    Private WithEvents Char7_Check As System.Windows.Forms.CheckBox
    Private WithEvents Char8_Check As System.Windows.Forms.CheckBox
    Private WithEvents Char9_Check As System.Windows.Forms.CheckBox
    Private WithEvents Char10_Check As System.Windows.Forms.CheckBox
    Private WithEvents Char11_Check As System.Windows.Forms.CheckBox
    Private WithEvents Char12_Check As System.Windows.Forms.CheckBox
    Private WithEvents Char13_Check As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Char14_Check is declared further down, so the character check boxes are not listed in index
    ''' order.
    ''' </summary>
    Private WithEvents Char15_Check As System.Windows.Forms.CheckBox
    Private WithEvents Equip_Label As System.Windows.Forms.Label
    ''' <summary>
    ''' Holds the 32 equip masks; its SelectedIndex comes from the low 5 bits of gear byte 6, so the
    ''' index stays within 0 to 31.
    ''' </summary>
    Private WithEvents Equip_Combo As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' The designer leaves it disabled, and CanBeUsed_Changed enables it along with the checkbox.
    ''' EffectType_Changed writes each selection to gear byte 3.
    ''' </summary>
    Private WithEvents EffectType_Combo As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' OArrowsPlus, OBowsPlus and OTwoHanded map to bits 6, 7 and 5 of gear byte 6, beside the
    ''' 5-bit equip index.
    ''' </summary>
    Private WithEvents OArrowsPlus_Check As System.Windows.Forms.CheckBox
    Private WithEvents OBowsPlus_Check As System.Windows.Forms.CheckBox
    Private WithEvents OTwoHanded_Check As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' For defensive gear this is the low 7 bits of byte 0, and MagDefPerc_Changed rebuilds bit 7
    ''' from DMetallic_Check.
    ''' </summary>
    Private WithEvents MagDefPerc_Text As System.Windows.Forms.TextBox
    Private WithEvents MagDefBase_Text As System.Windows.Forms.TextBox
    Private WithEvents DMetallic_Check As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' DArrowsPlus_check and DBowsPlus_Check share their handlers with the offensive checkboxes, so
    ''' either one writes the same bits of gear byte 6.
    ''' </summary>
    Private WithEvents DArrowsPlus_check As System.Windows.Forms.CheckBox
    Private WithEvents DBowsPlus_Check As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The five ability combos carry Tags 0 to 4, from Str to Will, and the same eight-entry list
    ''' from +0 to -15.
    ''' </summary>
    Private WithEvents Str_Combo As System.Windows.Forms.ComboBox
    Private WithEvents Agi_Combo As System.Windows.Forms.ComboBox
    Private WithEvents Vit_Combo As System.Windows.Forms.ComboBox
    Private WithEvents Wis_Combo As System.Windows.Forms.ComboBox
    Private WithEvents Will_Combo As System.Windows.Forms.ComboBox
    Private WithEvents Validate_Button As System.Windows.Forms.Button
    ''' <summary>
    ''' This completes the set from Char0 to Char15 with no index missing. Where it is declared has
    ''' no effect on behaviour.
    ''' </summary>
    Private WithEvents Char14_Check As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' UpdateForm fills this from gear byte 7 and then calls AbilityBonus_Changed with a null
    ''' sender and null arguments.
    ''' </summary>
    Private WithEvents AbilityBonus_Text As System.Windows.Forms.TextBox
    Private WithEvents AbilityBonus_OptionBox As OptionBox.OptionBox
    Private WithEvents EffectType_Label As System.Windows.Forms.Label
    ''' <summary>
    ''' The status boxes have Tags 23 down to 10 and AutoCheck off. Their captions come through the
    ''' pointer slots: for Tag 23, -8 + 16 = 8, which reads 505360.
    ''' </summary>
    Private WithEvents StatusCurse_Check As System.Windows.Forms.CheckBox
    Private WithEvents StatusFloat_Check As System.Windows.Forms.CheckBox
    Private WithEvents StatusHold_Check As System.Windows.Forms.CheckBox
    Private WithEvents StatusSleep_Check As System.Windows.Forms.CheckBox
    Private WithEvents StatusCharm_Check As System.Windows.Forms.CheckBox
    Private WithEvents StatusBerserk_Check As System.Windows.Forms.CheckBox
    Private WithEvents StatusPetrify_Check As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' With Tag 16 this box opens the second group of eight, so it reads slot 15 at 505374.
    ''' </summary>
    Private WithEvents StatusD_Check As System.Windows.Forms.CheckBox
    Private WithEvents StatusSwoon_Check As System.Windows.Forms.CheckBox
    Private WithEvents StatusStone_Check As System.Windows.Forms.CheckBox
    Private WithEvents StatusFrog_Check As System.Windows.Forms.CheckBox
    Private WithEvents StatusTiny_Check As System.Windows.Forms.CheckBox
    Private WithEvents StatusPiggy_Check As System.Windows.Forms.CheckBox
    Private WithEvents StatusSilence_Check As System.Windows.Forms.CheckBox
End Class
