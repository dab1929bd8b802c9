''' <summary>
''' Checks that each main menu button opens its section's form. The menu is created but never shown,
''' and its buttons go through Press, because PerformClick does nothing on a button that cannot be
''' selected.
''' </summary>
Public Class MainMenuTests
    Inherits FormTest

    <Fact>
    Public Sub EachButtonOpensItsMenu()
        Dim menu As New frmZalviTor
        Assert.IsType(Of frmStormWtr)(Opened(Sub() Press(menu.btnStrmWtr)))
        Assert.IsType(Of frmOpenChannels)(Opened(Sub() Press(menu.btnOpenChannels)))
        Assert.IsType(Of frmCulverts)(Opened(Sub() Press(menu.btnCulverts)))
        Assert.IsType(Of frmGravitySewer)(Opened(Sub() Press(menu.btnGravitySewer)))
        Assert.IsType(Of frmForceMainsPumps)(Opened(Sub() Press(menu.btnForceMainsPumps)))
        Assert.IsType(Of frmUnitConversion)(Opened(Sub() Press(menu.btnUnitConversions)))
        Assert.IsType(Of frmReferences)(Opened(Sub() Press(menu.btnReferences)))
    End Sub
End Class
