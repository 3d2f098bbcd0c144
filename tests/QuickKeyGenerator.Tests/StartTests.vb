Imports System.IO

Public Class StartTests

    <Fact>
    Public Sub StartBehindTheLicenceAppliesEnglishAndFillsTheKeyLengths()
        ' MainForm gives the form after start-up, so the checks see the state that start-up
        ' leaves.
        Dim frm As frmQuavotoKeyGenerator = MainForm()

        Assert.Equal("Quick Key Generator 1.0", frm.Text)
        Assert.Equal("Please enter number of keys to generate", MSG_Pleaseenternumberofkeystogenerate)
        Assert.Equal(32, frm.cmbKeyLength.Items.Count)
        Assert.Equal("6", frm.cmbKeyLength.Text)
        ' The paths are joined with backslashes, in the same form the program builds them.
        Assert.True(Directory.Exists(appDataPath & "\MyEDS"))
        Assert.True(File.Exists(appDataPath & "\Quick Key Generator.exe"))
    End Sub

End Class
