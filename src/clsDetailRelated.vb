' Validation helpers for entering details: one checks an event grid, one checks a text value, and
' one checks a reminder. Grid and reminder failures are shown to the user through
' ApplicationMessageHandler with predefined messages, and the function returns False. ValidString
' only returns its result.
Imports Infragistics.Win.UltraWinGrid
Imports ValtatiaQuoteBusinessFramework

Public Class clsDetailRelated

#Region "Methods"
    ''' <summary>
    ''' Scans rows in order and stops at the first bad row. Each row needs both Description and
    ''' EventDate or neither, and a filled date needs a four-digit year. Rows with a description are
    ''' counted, so an all-blank grid is rejected.
    ''' </summary>
    Public Shared Function CheckGridRecords(ByVal dg As UltraGrid) As Boolean

        Dim bResult As Boolean = True
        Dim iCount As Integer = 0
        Dim iMessage As Integer = 0
        Dim dtEventDate As Date
        Dim iYear As Integer

        For Each r As UltraGridRow In dg.Rows

            If Not r.Cells("Description").Value.ToString = "" AndAlso Not r.Cells("EventDate").Value.ToString = "" Then

                dtEventDate = CDate(r.Cells("EventDate").Value)
                iYear = dtEventDate.Year

                ' A year below 1000, such as 999, has only three digits and is rejected.
                If iYear.ToString.Length < 4 Then
                    iMessage = 2
                    Exit For
                End If

            End If

            If r.Cells("Description").Value.ToString <> "" Then
                If r.Cells("EventDate").Value.ToString = "" Then
                    iMessage = 1
                    Exit For
                End If
            End If

            If r.Cells("EventDate").Value.ToString <> "" Then
                If r.Cells("Description").Value.ToString = "" Then
                    iMessage = 1
                    Exit For
                End If
            End If

            If iMessage = 0 Then
                If r.Cells("Description").Value.ToString <> "" Then
                    iCount += 1
                End If

            End If


        Next

        ' Messages follow this priority: a half-filled row, then a short year, then no events at
        ' all.
        If iMessage = 1 Then
            ApplicationMessageHandler.ShowInformationMessage(Predefined.Message.MUSTPROVIDEEVENTDATE)
            bResult = False
        ElseIf iMessage = 2 Then
            ApplicationMessageHandler.ShowInformationMessage(Predefined.Message.INVALIDEVENTDATE)
            bResult = False
        ElseIf iCount = 0 Then
            ApplicationMessageHandler.ShowInformationMessage(Predefined.Message.MUSTBEATLEASTONEEVENT)
            bResult = False
        End If


        Return bResult

    End Function

    ''' <summary>
    ''' Rejects an empty string or one containing an angle bracket; for example "a&lt;b" returns
    ''' False. No message is shown.
    ''' </summary>
    Public Shared Function ValidString(ByVal str As String) As Boolean

        Dim bolValid As Boolean = True

        Dim i As Integer

        If str.Length = 0 Then
            bolValid = False
        Else

            For i = 0 To str.Length - 1

                If str.Chars(i) = ">" Or str.Chars(i) = "<" Then
                    bolValid = False
                    Exit For
                End If

            Next

        End If

        Return bolValid
    End Function

    Public Shared Function ValidReminder(ByVal strDateTime As String, _
                                            ByVal strMessage As String) As Boolean
        Dim dtDateTime As Date
        Dim bolReminder As Boolean = True

        If strDateTime = "" Or strMessage = "" Then
            ApplicationMessageHandler.ShowInformationMessage(Predefined.Message.MUSTPROVIDEREMINDERMESSAGE)
            bolReminder = False
        End If
        ' A missing date returns at once, after the message above. A missing message alone does
        ' not return here, so the date check still runs.
        If strDateTime = "" Then
            Return False
        End If

        dtDateTime = CDate(strDateTime)

        ' Compares against today at midnight, so a reminder set for earlier today still passes and
        ' only earlier days fail. Both messages can appear for one call.
        If dtDateTime < CDate(Format(Now, "Short Date")) Then
            ApplicationMessageHandler.ShowInformationMessage(Predefined.Message.REMINDERDATEOUTRANGE)
            bolReminder = False
        End If

        Return bolReminder

    End Function

#End Region

End Class
