''' <summary>
''' Edits the attachment type chosen by the shared gAttachmentTypeID, which the caller must set
''' before showing the form. On load, a non-zero ID fills the description from row 0 of
''' xAttachmentTypeDataSet. Save &amp; Exit inserts or updates through clsDatabaseFunctions. Any
''' save error appears in a message box, and the form closes either way.
''' </summary>
Public Class frmAttachmentTypeEdit

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Try
            ' A gAttachmentTypeID of 0 inserts a new type; any other value updates that type.
            If gAttachmentTypeID = 0 Then
                clsDatabaseFunctions.AttachmentTypeInsert(Me.txtAttachmentTypeDescription.Text)
            Else
                clsDatabaseFunctions.AttachmentTypeUpdate(gAttachmentTypeID, Me.txtAttachmentTypeDescription.Text)
            End If
        Catch ex As Exception
            MessageBox.Show("Error performing action" & ex.Message)
        End Try
        Me.Close()
    End Sub

    Private Sub frmAttachmentTypeEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If gAttachmentTypeID <> 0 Then
            Dim ds As New xAttachmentTypeDataSet
            Dim da As New xAttachmentTypeDataAdapter
            da.Fill(ds, gAttachmentTypeID)
            Me.txtAttachmentTypeDescription.Text = CStr(ds.xAttachmentType(0).Item("AttachmentTypeDescription"))
        End If
    End Sub
End Class
