Partial Public Class EnemyEditor_Form
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        ItemsDropped_Label.Text = "Items Dropped (First item is the one stolen)" & vbCrLf & "Frequencies = 1/2, ~1/3, ~1/6 and 1/64"
        ' FF4Rom must already hold the loaded image. Array.Copy throws if it is Nothing or shorter
        ' than offset plus length, here 469152 + 4128 = 473280 bytes. Each length must equal the
        ' size declared for its target array further down, or the copy throws.
        Array.Copy(FF4Rom, 469152, EnemyStatsCopy, 0, 4128)
        ' The copies hold bytes, not references. Edits here leave FF4Rom unchanged, and later
        ' changes to FF4Rom do not show up here.
        Array.Copy(FF4Rom, 465408, EnemyNameCopy, 0, 1792)
        Array.Copy(FF4Rom, 467456, EnemyGPCopy, 0, 448)
        Array.Copy(FF4Rom, 467904, EnemyXPCopy, 0, 448)
        Array.Copy(FF4Rom, 510976, EnemyGFXCopy, 0, 896)
        Array.Copy(FF4Rom, 512000, EnemySpcGFXDataCopy, 0, 320)
        ' This runs after all six copies so that anything FillLists reads from the working copies
        ' is already loaded.
        FillLists()
        ' Setting SelectedIndex raises SelectedIndexChanged, so every working copy is filled
        ' before this point. This line throws ArgumentOutOfRangeException if Enemy_List is still
        ' empty after FillLists.
        Enemy_List.SelectedIndex = 0
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose. On the finalizer path they
        ' may already have been finalized.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form's cleanup runs on both paths, whatever the value of disposing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Enemy_List As System.Windows.Forms.ListBox
    Friend WithEvents Undo_Label As System.Windows.Forms.Label
    Friend WithEvents UndoAll_Button As System.Windows.Forms.Button
    Friend WithEvents Apply_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Name_PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Name_Text As System.Windows.Forms.TextBox
    Private WithEvents EnemyStats_Tab As System.Windows.Forms.TabPage
    Private WithEvents EndOfCombat_Tab As System.Windows.Forms.TabPage
    Private WithEvents Attack_Tab As System.Windows.Forms.TabPage
    Private WithEvents Offensive_Tab As System.Windows.Forms.TabPage
    Private WithEvents Defensive_Tab As System.Windows.Forms.TabPage
    Friend WithEvents RacialUndead_Check As System.Windows.Forms.CheckBox

#End Region

    ''' <summary>
    ''' In Visual Basic the declared number is the upper bound, so (4127) gives 4128 bytes. That
    ''' matches the 4128 copied in the constructor, and the two sizes must change together.
    ''' </summary>
    Public EnemyStatsCopy(4127) As Byte
    ''' <summary>
    ''' Upper bound 1791 gives the 1792 bytes copied in the constructor.
    ''' </summary>
    Public EnemyNameCopy(1791) As Byte
    ''' <summary>
    ''' Upper bound 447 gives the 448 bytes copied in the constructor.
    ''' </summary>
    Public EnemyGPCopy(447) As Byte
    ''' <summary>
    ''' Upper bound 447 gives the 448 bytes copied in the constructor.
    ''' </summary>
    Public EnemyXPCopy(447) As Byte
    ''' <summary>
    ''' Upper bound 895 gives the 896 bytes copied in the constructor.
    ''' </summary>
    Public EnemyGFXCopy(895) As Byte
    ''' <summary>
    ''' Upper bound 319 gives the 320 bytes copied in the constructor.
    ''' </summary>
    Public EnemySpcGFXDataCopy(319) As Byte
    Private EnemyNumber As Integer
    ''' <summary>
    ''' This makes 224 row slots, indexes 0 to 223. Each row stays Nothing until a byte array is
    ''' assigned, so reading a row before then throws NullReferenceException.
    ''' </summary>
    Private EnemyStats(223)() As Byte
    ''' <summary>
    ''' This is the same size as EnemyStatsCopy. The constructor never fills it, so it holds zeros
    ''' until it is written.
    ''' </summary>
    Public EnemyStatsCopyJ(4127) As Byte
    ''' <summary>
    ''' Like EnemyStats, this has 224 rows that start as Nothing until assigned.
    ''' </summary>
    Private EnemyStatsJ(223)() As Byte
    ''' <summary>
    ''' This holds 161 slots, indexes 0 to 160, all Nothing until a bitmap is stored.
    ''' </summary>
    Private EnemyPic(160) As Bitmap
End Class
