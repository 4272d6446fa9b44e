Imports System.Reflection

Public Class OptionBoxTests
    Private ReadOnly Box As New Global.OptionBox.OptionBox
    Private ReadOnly Raised As New List(Of String)

    Public Sub New()
        ' Each handler casts the sender to Control, so the box must forward the child control
        ' itself as sender.
        AddHandler Box.InternalCheckedChange, Sub(s, e) Raised.Add("checked " & CType(s, Control).Name)
        AddHandler Box.InternalTextChange, Sub(s, e) Raised.Add("text " & CType(s, Control).Name)
        AddHandler Box.InternalTextLeave, Sub(s, e) Raised.Add("leave " & CType(s, Control).Name)
    End Sub

    ''' <summary>
    ''' Adding to Box.Controls is what hooks the child into the box, and its TabIndex is the value
    ''' that selected and setOption are checked against.
    ''' </summary>
    Private Function Add(Of T As {Control, New})(ByVal name As String, ByVal tabIndex As Integer) As T
        Dim c As New T With {.Name = name, .TabIndex = tabIndex}
        Box.Controls.Add(c)
        Return c
    End Function

    Private Shared Sub Raise(ByVal c As Control, ByVal method As String)
        ' OnClick and OnLeave are protected, so they are found with NonPublic and Instance flags
        ' and invoked with EventArgs.Empty as the only argument.
        c.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub ClickOnAnOptionButtonSetsSelectedButACheckBoxOnlyRaisesTheEvent()
        Dim radio As RadioButton = Add(Of RadioButton)("radio", 3)
        Dim check As CheckBox = Add(Of CheckBox)("check", 5)

        Raise(radio, "OnClick")
        Assert.Equal(3, Box.selected)
        ' The CheckBox click adds "checked check" but leaves selected at the radio's 3.
        Raise(check, "OnClick")
        Assert.Equal(3, Box.selected)
        Assert.Equal({"checked radio", "checked check"}, Raised)
    End Sub

    <Fact>
    Public Sub TextBoxesForwardTextChangedAndLeave()
        Dim text As TextBox = Add(Of TextBox)("text", 0)

        ' Setting Text raises TextChanged once, giving the single "text text" entry.
        text.Text = "12"
        Raise(text, "OnLeave")
        Assert.Equal({"text text", "leave text"}, Raised)
    End Sub

    <Fact>
    Public Sub ARemovedControlRaisesNothing()
        Dim radio As RadioButton = Add(Of RadioButton)("radio", 1)
        Dim text As TextBox = Add(Of TextBox)("text", 2)
        Box.Controls.Remove(radio)
        Box.Controls.Remove(text)

        ' Once removed, neither control reaches Raised, and selected keeps its starting 0.
        Raise(radio, "OnClick")
        text.Text = "x"
        Raise(text, "OnLeave")
        Assert.Empty(Raised)
        Assert.Equal(0, Box.selected)
    End Sub

    <Fact>
    Public Sub SetOptionChangesOnlyTheFirstMatchAndRaisesNothing()
        Dim first As CheckBox = Add(Of CheckBox)("first", 4)
        ' The second control shares TabIndex 4, so it shows that only the first added match is
        ' changed.
        Dim second As RadioButton = Add(Of RadioButton)("second", 4)
        Dim other As CheckBox = Add(Of CheckBox)("other", 6)

        Box.setOption(4)
        Assert.True(first.Checked)
        Assert.False(second.Checked)
        Assert.False(other.Checked)
        Box.setOption(4, False)
        Assert.False(first.Checked)
        Assert.Empty(Raised)
        Assert.Equal(0, Box.selected)
    End Sub
End Class
