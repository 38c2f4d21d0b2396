''' <summary>
''' Messages the program shows by code.
''' </summary>
Public Class Predefined

    ''' <summary>
    ''' Each value has one text in ShowInformationMessage's Select Case. A value with no Case there
    ''' leaves strText empty, so the box is shown with no text.
    ''' </summary>
    Public Enum Message
        MUSTPROVIDEEVENTDATE
        INVALIDEVENTDATE
        MUSTBEATLEASTONEEVENT
        MUSTPROVIDEREMINDERMESSAGE
        REMINDERDATEOUTRANGE
    End Enum

End Class

''' <summary>
''' Shows a predefined message in an information box.
''' </summary>
Public Class ApplicationMessageHandler

    ''' <summary>
    ''' Maps the code to its sentence, then shows it in a modal box with an OK button, the
    ''' information icon and the caption "Information". Nothing is returned; the call returns once
    ''' the user closes the box.
    ''' </summary>
    Public Shared Sub ShowInformationMessage(ByVal msg As Predefined.Message)
        Dim strText As String = ""

        Select Case msg
            Case Predefined.Message.MUSTPROVIDEEVENTDATE
                strText = "Each event needs both a description and an event date."
            Case Predefined.Message.INVALIDEVENTDATE
                strText = "The event date must have a four-digit year."
            Case Predefined.Message.MUSTBEATLEASTONEEVENT
                strText = "You must enter at least one event."
            Case Predefined.Message.MUSTPROVIDEREMINDERMESSAGE
                strText = "You must provide both a reminder date and a reminder message."
            Case Predefined.Message.REMINDERDATEOUTRANGE
                strText = "The reminder date can not be earlier than today."
        End Select

        MessageBox.Show(strText, "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Class
