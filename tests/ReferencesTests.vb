''' <summary>
''' Opens the reference list from the main menu and from one calculator. The menu's list must
''' contain a named drainage criteria title, and the Froude calculator's list must hold exactly four
''' items.
''' </summary>
Public Class ReferencesTests
    Inherits FormTest

    <Fact>
    Public Sub MainMenuAndCalculatorOpenTheReferenceList()
        Dim fromMenu = DirectCast(Opened(Sub() Press(New frmZalviTor().btnReferences)), frmReferences)
        Assert.Contains("Unified Facilities Criteria - Drainage In Areas Other Than Airfields, Wastewater Collection/Pumping and Water Distribution", fromMenu.lstReferences.Items.Cast(Of String)())
        Dim froude As frmChannelFroudeR = Shown(Of frmChannelFroudeR)()
        Dim fromCalculator = DirectCast(Opened(Sub() froude.ReferenceToolStripMenuItem.PerformClick()), frmReferences)
        Assert.Equal(4, fromCalculator.lstReferences.Items.Count)
    End Sub
End Class
