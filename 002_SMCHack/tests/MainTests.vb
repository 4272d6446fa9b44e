Imports System.IO

Public Class MainTests
    Private Shared Function LoadFile(ByVal data() As Byte) As Main
        Dim frm As New Main
        Dim path As String = System.IO.Path.GetTempFileName()
        File.WriteAllBytes(path, data)
        CallPrivate(frm, "LoadRom", path)
        File.Delete(path)
        Return frm
    End Function

    <Fact>
    Public Sub OpenKeepsAHeaderedImageAndPlacesAHeaderlessOneAfterTheHeader()
        Dim headered(1049087) As Byte
        headered(0) = 7 : headered(1049087) = 9
        LoadFile(headered).Dispose()
        Assert.False(Main.JapROM)
        Assert.Equal(7, Main.FF4Rom(0))
        Assert.Equal(9, Main.FF4Rom(1049087))

        Dim headerless(1048575) As Byte
        headerless(0) = 5 : headerless(1048575) = 6
        LoadFile(headerless).Dispose()
        Assert.True(Main.JapROM)
        Assert.Equal(5, Main.FF4Rom(512))
        Assert.Equal(6, Main.FF4Rom(1049087))
    End Sub
End Class
