''' <summary>
''' A menu form whose buttons each open a calculator form as a modeless window owned by this form.
''' The velocity, volume flow and slope buttons first show frmRndArch as a modal chooser. Its
''' DialogResult picks the form to open: Yes opens the matching frmRndPipe form, No opens the
''' matching frmArchPipe form, and any other result opens nothing. The remaining buttons open a
''' single form directly.
''' </summary>
Public Class frmGravitySewer

    Private Sub btnVelocity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVelocity.Click
        Dim frmpipe As New frmRndArch
        Dim frmRndPipeV As New frmRndPipeV
        Dim frmArchPipeV As New frmArchPipeV
        ' ShowDialog blocks until frmRndArch closes, so its DialogResult can be read once the user
        ' has chosen.
        frmpipe.ShowDialog(Me)

        If frmpipe.DialogResult = Windows.Forms.DialogResult.Yes Then
            frmRndPipeV.Show(Me)
        End If

        If frmpipe.DialogResult = Windows.Forms.DialogResult.No Then
            frmArchPipeV.Show(Me)
        End If
        ' The chooser is disposed only after its DialogResult has been read; the form it led to
        ' stays open independently.
        frmpipe.Dispose()
    End Sub

    Private Sub btnVolumeFlow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVolumeFlow.Click
        Dim frmpipe As New frmRndArch
        Dim frmRndPipeQ As New frmRndPipeQ
        Dim frmArchPipeQ As New frmArchPipeQ
        ' This follows the velocity pattern, choosing between frmRndPipeQ and frmArchPipeQ.
        frmpipe.ShowDialog(Me)

        If frmpipe.DialogResult = Windows.Forms.DialogResult.Yes Then
            frmRndPipeQ.Show(Me)
        End If

        If frmpipe.DialogResult = Windows.Forms.DialogResult.No Then
            frmArchPipeQ.Show(Me)
        End If
        frmpipe.Dispose()
    End Sub

    Private Sub btnSlope_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSlope.Click
        Dim frmpipe As New frmRndArch
        Dim frmRndPipeS As New frmRndPipeS
        Dim frmArchPipeS As New frmArchPipeS
        ' This follows the same pattern, choosing between frmRndPipeS and frmArchPipeS.
        frmpipe.ShowDialog(Me)

        If frmpipe.DialogResult = Windows.Forms.DialogResult.Yes Then
            frmRndPipeS.Show(Me)
        End If

        If frmpipe.DialogResult = Windows.Forms.DialogResult.No Then
            frmArchPipeS.Show(Me)
        End If
        frmpipe.Dispose()
    End Sub

    Private Sub btnMinorLosses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMinorLosses.Click
        Dim frmMinorLoss As New frmGravityMinorLosses
        ' Show(Me) is modeless with this form as owner, so several calculators can be open at once
        ' and they close with this form.
        frmMinorLoss.Show(Me)
    End Sub

    Private Sub btnStormDrains_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStormDrains.Click
        Dim frmStormDrains As New frmStormDrains
        frmStormDrains.Show(Me)
    End Sub


    Private Sub btnTrenchLDRigid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTrenchLDRigid.Click
        Dim frmTrenchLD As New frmTrenchLDRigidPipe
        frmTrenchLD.Show(Me)
    End Sub

    Private Sub btnTrenchLDFlex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTrenchLDFlex.Click
        Dim frmTrenchLD As New frmTrenchLDFlexPipe
        frmTrenchLD.Show(Me)
    End Sub

    Private Sub btnUniformLD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUniformLD.Click
        Dim frmDistLDPipe As New frmDistLDPipe
        frmDistLDPipe.Show(Me)
    End Sub

    Private Sub btnConcLD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConcLD.Click
        Dim frmConcLDPipe As New frmConcLDPipe
        frmConcLDPipe.Show(Me)
    End Sub
End Class
