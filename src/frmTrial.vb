''' <summary>
''' The trial window: MakeTrial writes the days left into lblNum; a right activation code ends the
''' trial.
''' </summary>
Public Class frmTrial
    Private Sub frmTrial_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        SetLang(My.Settings.cLang, "Trial")
    End Sub

    ''' <summary>
    ''' CodeCheck stores a right code; a wrong or empty one leaves the window open.
    ''' </summary>
    Private Sub btnActivate_Click(sender As System.Object, e As System.EventArgs) Handles btnActivate.Click
        Dim msg1 As String = "SPC is activated."
        Dim msg2 As String = "The code is wrong."
        If My.Settings.cLang = "English" Then
        Else
            msg1 = "SPC sudah aktif."
            msg2 = "Kode salah."
        End If
        If CodeCheck(txtCode.Text) Then
            MsgBox(msg1)
            Me.Close()
        Else
            MsgBox(msg2)
        End If
    End Sub
End Class
