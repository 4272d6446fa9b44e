' Builds an item editor window that, when constructed, copies five fixed regions of the shared
' Main.FF4Rom byte array into its own public buffers, fills its lists and selects the first item.
Option Strict Off
Option Explicit On
Partial Public Class ItemEditor_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each buffer's declared upper bound is one less than the byte count copied into it in New, so
    ''' 1407 holds 1408 bytes; change bounds and copy lengths together.
    ''' </summary>
    Public GearStatsCopy(1407) As Byte
    Public ItemStatsCopy(287) As Byte
    Public ItemNameCopy(2303) As Byte
    Public ItemValueCopy(255) As Byte
    Public ItemDescIndexCopy(42) As Byte
    Private ItemNumber As Integer
    Private WithEvents Item_List As System.Windows.Forms.ListBox
    Private WithEvents Item_Tab As System.Windows.Forms.TabControl
    Private WithEvents Type_Tab As System.Windows.Forms.TabPage
    Private WithEvents Prop_Tab As System.Windows.Forms.TabPage
    Private WithEvents Effect_Tab As System.Windows.Forms.TabPage
    Private WithEvents OffensiveGear_Panel As System.Windows.Forms.Panel
    Private WithEvents DefensiveGear_Panel As System.Windows.Forms.Panel
    Private WithEvents AttackPerc_Text As System.Windows.Forms.TextBox
    Private WithEvents Name_Text As System.Windows.Forms.TextBox
    Private WithEvents AttackBase_Text As System.Windows.Forms.TextBox
    Friend WithEvents Name_PictureBox As System.Windows.Forms.PictureBox
    Private WithEvents CanBeUsed_Check As System.Windows.Forms.CheckBox
    Private WithEvents AttackPerc_Label As System.Windows.Forms.Label
    Friend WithEvents Undo_Label As System.Windows.Forms.Label
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Gear stats end at 496384+1408=497792, exactly where item stats start; the farthest read
        ' ends at 503808+43=503851, so a shorter Main.FF4Rom makes Array.Copy throw.
        Array.Copy(Main.FF4Rom, 496384, GearStatsCopy, 0, 1408)
        Array.Copy(Main.FF4Rom, 497792, ItemStatsCopy, 0, 288)
        Array.Copy(Main.FF4Rom, 492032, ItemNameCopy, 0, 2304)
        Array.Copy(Main.FF4Rom, 501328, ItemValueCopy, 0, 256)
        Array.Copy(Main.FF4Rom, 503808, ItemDescIndexCopy, 0, 43)
        FillLists()
        ' FillLists must run first, because index 0 on an empty list throws
        ' ArgumentOutOfRangeException.
        Item_List.SelectedIndex = 0
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The designer container is disposed only on an explicit Dispose call.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
