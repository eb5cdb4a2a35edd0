''' <summary>
''' Checks shared helpers: hiding tab pages and restoring them to a chosen index, a round trip
''' through EncryptDecrypt with a key, and the CRC-32 of a check string read back from
''' Platform.crcstring.
''' </summary>
Public Class SharedModuleTests

    <Fact>
    Public Sub HiddenTabPagesComeBackAtTheirIndex()
        Dim tc As New TabControl
        For Each name In {"A", "B", "C"}
            tc.TabPages.Add(name, name)
        Next
        Platform.HideTabPage(tc, "B", -1)
        Assert.Equal({"A", "C"}, tc.TabPages.Cast(Of TabPage).Select(Function(p) p.Name).ToArray())
        Platform.ShowTabPage(tc, "B", 0)
        ' Showing a page that is already shown neither moves nor duplicates it, so B stays at
        ' index 0.
        Platform.ShowTabPage(tc, "B", 2)
        Assert.Equal({"B", "A", "C"}, tc.TabPages.Cast(Of TabPage).Select(Function(p) p.Name).ToArray())
        Platform.HideTabPage(tc, "A", -1)
        ' Index -1 puts the restored page at the end.
        Platform.ShowTabPage(tc, "A", -1)
        Assert.Equal({"B", "C", "A"}, tc.TabPages.Cast(Of TabPage).Select(Function(p) p.Name).ToArray())
    End Sub

    <Fact>
    Public Sub EncryptDecryptRoundTripsOnOneLine()
        Dim text As String = "S0001-EvominiSer-1.0" & vbCrLf & ":10000000AA;è"
        Dim cipher As String = Platform.EncryptDecrypt(text, "ICSMO_!", True)
        ' The cipher text must hold no CR or LF, so a multi-line text fits on one line. The same
        ' key with False decodes it.
        Assert.DoesNotContain(vbCr, cipher)
        Assert.DoesNotContain(vbLf, cipher)
        Assert.NotEqual(text, cipher)
        Assert.Equal(text, Platform.EncryptDecrypt(cipher, "ICSMO_!", False))
    End Sub

    <Fact>
    Public Sub Crc32OfCheckString()
        Platform.Crc32.ComputeChecksum(Text.Encoding.ASCII.GetBytes("123456789"))
        ' "CBF43926" is the standard CRC-32 check value for "123456789", held in crcstring as
        ' uppercase hex.
        Assert.Equal("CBF43926", Platform.crcstring)
    End Sub

End Class
