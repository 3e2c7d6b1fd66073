Option Explicit On
Option Strict On

Module PopUpMessage

  ''' <summary>Sub to display popup message</summary>
  ''' <param name="Icon">Message icon type</param>
  ''' <param name="Msg">Message to display</param>
  Public Sub DisplayPopUp(ByVal Icon As Integer, ByVal Msg As String)

    ' Stored in the shared properties before the dialog opens; ShowDialog blocks until it is
    ' closed.
    IconType = Icon
    PopUpMSG = Msg

    Dim PopUp As New frmPopUp
    PopUp.ShowDialog()

  End Sub

End Module
