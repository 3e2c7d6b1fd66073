''' <summary>
''' Shows a message dialog, picking its icon from IconType and its text from PopUpMSG as it loads,
''' and closes when Ok is clicked.
''' </summary>
Public Class frmPopUp

#Region "Form Events"

    Private Sub frmPopUp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the values 1, 2 and 3 each reveal one picture; any other value makes no icon
        ' visible here.
        If IconType = 1 Then
            Picture_Info.Visible = True
        ElseIf IconType = 2 Then
            Picture_Warning.Visible = True

        ElseIf IconType = 3 Then
            Picture_Error.Visible = True
        End If

        Label_PopUp.Text = PopUpMSG
    End Sub

#End Region
#Region "Control Events"
    Private Sub Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok.Click
        Me.Close()
        Me.Dispose()
    End Sub

#End Region

End Class
