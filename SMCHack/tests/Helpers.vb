Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the forms as the program does: Main's own handlers and the forms' own event handlers,
''' reached by name because the designers keep them private or Friend.
''' </summary>
Friend Module Helpers
    Private Const Any As BindingFlags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance

    ''' <summary>
    ''' Empties the shared image so that a test lays out only the bytes it needs. The first enemy
    ''' pointer stays valid (the records start right after the 224 pointers) and attack script 0
    ''' is empty, so that the Enemy Editor opens on 224 empty 10-byte records; the 186 battle
    ''' dialogue pointers point at the start of their data, an empty line. The font is rebuilt from
    ''' the image, as Main does after loading one.
    ''' </summary>
    Sub ClearRom()
        Array.Clear(Main.FF4Rom, 0, Main.FF4Rom.Length)
        Main.FF4Rom(&H728A0) = &H60
        Main.FF4Rom(&H728A1) = &HA8
        Main.FF4Rom(&H76230) = &HFF
        For line As Integer = 0 To 185
            Main.FF4Rom(&H77400 + line * 2) = &H74
            Main.FF4Rom(&H77401 + line * 2) = &HF3
        Next
        Using frm As New Main
            CallPrivate(frm, "ExtractFont")
        End Using
    End Sub

    Function CallPrivate(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(name, Any).Invoke(target, args)
    End Function

    ''' <summary>A control or field of a form, by its name in the form's code.</summary>
    Function Ctl(ByVal target As Object, ByVal name As String) As Object
        Dim p As PropertyInfo = target.GetType().GetProperty(name, Any)
        If p IsNot Nothing Then Return p.GetValue(target, Nothing)
        Return target.GetType().GetField(name, Any).GetValue(target)
    End Function

    ''' <summary>
    ''' Calls one of Main's Open_* handlers. Once the dialog it shows is up, act runs on it and the
    ''' dialog's own button (OK_Button by default) is clicked to close it; a dialog without buttons
    ''' is closed as its window's close box would.
    ''' </summary>
    Sub OpenFromMain(ByVal handler As String, ByVal act As Action(Of Form), Optional ByVal button As String = "OK_Button")
        Dim failure As Exception = Nothing
        ' Main_Load sets this to the folder the program starts in, which holds its bitmap.
        Main.MainDir = AppDomain.CurrentDomain.BaseDirectory
        Using frm As New Main, t As New Timer With {.Interval = 20}
            AddHandler t.Tick, Sub()
                                   Dim dlg As Form = Nothing
                                   For Each f As Form In Application.OpenForms
                                       If Not TypeOf f Is Main AndAlso f.Visible Then dlg = f
                                   Next
                                   If dlg Is Nothing Then Return
                                   t.Stop()
                                   Try
                                       act(dlg)
                                   Catch ex As Exception
                                       failure = ex
                                   End Try
                                   If button Is Nothing Then dlg.Close() Else CallPrivate(Ctl(dlg, button), "OnClick", EventArgs.Empty)
                               End Sub
            t.Start()
            CallPrivate(frm, handler, Nothing, EventArgs.Empty)
        End Using
        If failure IsNot Nothing Then Throw New Exception("in the dialog: " & failure.Message, failure)
    End Sub

    ''' <summary>The bytes of the shared image from offset on.</summary>
    Function RomBytes(ByVal offset As Integer, ByVal count As Integer) As Byte()
        Dim result(count - 1) As Byte
        Array.Copy(Main.FF4Rom, offset, result, 0, count)
        Return result
    End Function

    ''' <summary>Types value into a form's text box and leaves it, as a user would.</summary>
    Sub Type(ByVal dlg As Form, ByVal text As String, ByVal value As String)
        Dim box As TextBox = Ctl(dlg, text)
        box.Text = value
        CallPrivate(box, "OnLeave", EventArgs.Empty)
    End Sub

    ''' <summary>What one of a form's Paint handlers draws, on a bitmap of the given size.</summary>
    Function Paint(ByVal target As Form, ByVal handler As String, ByVal width As Integer, ByVal height As Integer) As Bitmap
        Dim bmp As New Bitmap(width, height)
        Using g As Graphics = Graphics.FromImage(bmp)
            CallPrivate(target, handler, Nothing, New PaintEventArgs(g, New Rectangle(0, 0, width, height)))
        End Using
        Return bmp
    End Function

    ''' <summary>The first control in parent whose Tag is tag, as the option boxes number them.</summary>
    Function Tagged(ByVal parent As Control, ByVal tag As Integer) As Control
        For Each c As Control In parent.Controls
            If CStr(c.Tag) = CStr(tag) Then Return c
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Gives glyph code a red top left pixel (colour 3 of the font palette) and rebuilds the font
    ''' from the image, as Main does after loading one.
    ''' </summary>
    Sub MarkGlyph(ByVal code As Integer)
        Main.FF4Rom(&H57200 + code * 16) = &H80
        Main.FF4Rom(&H57200 + code * 16 + 1) = &H80
        Fnct.PutColor(Main.FF4Rom, &H689D6, 248, 0, 0)
        Using frm As New Main
            CallPrivate(frm, "ExtractFont")
        End Using
    End Sub
End Module
