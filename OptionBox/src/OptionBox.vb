' Relays events from child option and text controls so a host can handle them through this one
' container. Adding a RadioButton or CheckBox hooks its Click to RadioClick, and adding a TextBox
' hooks its TextChanged and Leave; removing the control unhooks the same handlers. Each option's
' TabIndex serves as its index, both for the selected field and for setOption lookups.
Option Explicit On

Partial Public Class OptionBox

    Public Event InternalTextLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event InternalTextChange(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event InternalCheckedChange(ByVal sender As Object, ByVal e As System.EventArgs)

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub RadioClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Only radio buttons update selected; a CheckBox click still raises InternalCheckedChange
        ' but leaves selected unchanged.
        If TypeOf sender Is RadioButton Then selected = CInt(sender.tabindex)
        RaiseEvent InternalCheckedChange(sender, e)
    End Sub

    Private Sub TextChange(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent InternalTextChange(sender, e)
    End Sub

    Private Sub TextLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent InternalTextLeave(sender, e)
    End Sub

    ''' <summary>
    ''' Holds the TabIndex of the most recently clicked radio button, starting at 0; within this
    ''' class only RadioClick writes it.
    ''' </summary>
    Public selected As Integer = 0

    Private Sub OptionBox_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles Me.ControlAdded
        If TypeOf e.Control Is RadioButton Or TypeOf e.Control Is CheckBox Then
            AddHandler e.Control.Click, AddressOf RadioClick
        ElseIf TypeOf e.Control Is TextBox Then
            AddHandler e.Control.TextChanged, AddressOf TextChange
            AddHandler e.Control.Leave, AddressOf TextLeave
        End If
    End Sub

    Private Sub OptionBox_ControlRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles Me.ControlRemoved
        ' Mirrors ControlAdded so a removed control no longer forwards its events.
        If TypeOf e.Control Is RadioButton Or TypeOf e.Control Is CheckBox Then
            RemoveHandler e.Control.Click, AddressOf RadioClick
        ElseIf TypeOf e.Control Is TextBox Then
            RemoveHandler e.Control.TextChanged, AddressOf TextChange
            RemoveHandler e.Control.Leave, AddressOf TextLeave
        End If
    End Sub
    ''' <summary>
    ''' Looks only at direct child controls, and the first CheckBox or RadioButton whose TabIndex
    ''' equals index gets value. For example, setOption(2, False) unchecks the option at TabIndex 2,
    ''' and if no option matches, nothing changes.
    ''' </summary>
    Public Sub setOption(ByVal index As Integer, Optional ByVal value As Boolean = True)
        For Each cntrl As Control In Controls
            If TypeOf cntrl Is CheckBox Then
                Dim chkb As CheckBox = DirectCast(cntrl, CheckBox)
                If chkb.TabIndex = index Then
                    chkb.Checked = value
                    Exit For
                End If
            ElseIf TypeOf cntrl Is RadioButton Then
                Dim radb As RadioButton = DirectCast(cntrl, RadioButton)
                If radb.TabIndex = index Then
                    radb.Checked = value
                    Exit For
                End If
            End If

        Next
    End Sub
End Class
