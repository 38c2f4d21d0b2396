' Lets the user pick a file path and an attachment type, then saves it as a new attachment or
' updates an existing one. On load it fills the type list before loading the record, so the stored
' type ID has items to match. The shared gAttachmentID chooses between insert and update, and
' gContactID supplies the foreign key. Each handler catches its own exceptions and shows the
' message instead of passing them on.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Math
Imports System.Windows.Forms
Imports System.Drawing.Color
Imports RTUIManager.Controls
Imports RTDomainControl
Imports RTBusinessRules
Imports RTBusinessEntities
Imports RTBusinessFramework

Public Class frmAttachmentEdit

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub PopulateForm(ByVal intID As Integer)

        Try

            ' An ID of 0 means a new attachment, so the fields stay blank.
            If intID = 0 Then
                Exit Sub
            End If

            Dim SqlDS As New DataSet
            SqlDS = clsDatabaseFunctions.AttachmentGetDataset(intID)
            ' Only the first row is read, and a lookup with no rows leaves the fields unchanged.
            If SqlDS.Tables(0).Rows.Count > 0 Then
                txtFileName.Text = SqlDS.Tables(0).Rows(0)("AttachmentFileName")
                Me.cmdType.Value = SqlDS.Tables(0).Rows(0)("AttachmentTypeID")
            End If


        Catch ex As Exception
            MessageBox.Show("" & ex.Message)
        End Try

    End Sub

    Private Sub PopulateAttachmentType()
        Try

            Dim SqlDS As New DataSet
            SqlDS = clsDatabaseFunctions.AttachmentTypeGetDataset("")
            cmdType.DataSource = SqlDS
            cmdType.ValueMember = "AttachmentTypeID"
            cmdType.DisplayMember = "AttachmentTypeDescription"
            cmdType.DataBind()


        Catch ex As Exception
            MessageBox.Show("" & ex.Message)
        End Try
    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click

        Try
            ' Only the file name is checked, so the type selection is not validated before saving.
            If String.IsNullOrEmpty(Me.txtFileName.Text) Or String.IsNullOrEmpty(Me.txtFileName.Text) Then
                MsgBox("Attachmemt is empty.", MsgBoxStyle.OkOnly, "Data Error")
                Exit Sub
            End If
            ' A zero ID inserts a new row and any other ID updates that row, and both link it to
            ' the current contact.
            If gAttachmentID = 0 Then
                gAttachmentForeignID = gContactID
                clsDatabaseFunctions.AttachmentInsert(txtFileName.Text, cmdType.Value, gAttachmentForeignID)
            Else
                gAttachmentForeignID = gContactID
                clsDatabaseFunctions.AttachmentUpdate(gAttachmentID, txtFileName.Text, cmdType.Value, gAttachmentForeignID)
            End If

            ' The form closes only after the save succeeds, so a failed save keeps the entered
            ' values on screen.
            Me.Close()

        Catch ex As Exception

            MessageBox.Show("" & ex.Message)
        End Try
    End Sub

    Private Sub frmAttachmentEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            PopulateAttachmentType()

            'Populate Controls 
            PopulateForm(gAttachmentID)


        Catch ex As Exception
            MessageBox.Show("" & ex.Message)
        End Try
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click

        Dim fd As OpenFileDialog = New OpenFileDialog()

        fd.Title = "Add Attachment"
        fd.InitialDirectory = "c:\"
        fd.Filter = "All files (*.*)|*.*|All files (*.*)|*.*"

        ' FilterIndex counts from 1, so 2 selects the second filter entry.
        fd.FilterIndex = 2
        fd.RestoreDirectory = True

        If fd.ShowDialog() = DialogResult.OK Then

            ' Only the full path is stored here, not the file's contents.
            Me.txtFileName.Text = fd.FileName

        End If


    End Sub
End Class
