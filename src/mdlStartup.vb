Module mdlStartUp

    Sub Main()

        Dim objLicensing As New clsLicensing

        Try

            Dim frm As Windows.Forms.Form
            Dim intResult As Integer = 0

            'Kill any applications currently running 
            KillProces()

            If mdlConfig.ConnectToDatabase(gStringConnection) = True Then

                gStrFirstTimeRun = "0"

                'Check First Start
                clsAppconfigSettings.WriteSetting("FirstRun", "0")

                'Backup config
                clsGeneralMethods.BackUpConfig(gApplicationFolderName)

                LoadProgramDefaults()

                frm = New frmLogin(False)
                frm.ShowDialog()

                If gResult > 0 Then
                    Application.Run(New frmMainQuote)
                Else
                    Application.Exit()
                End If

            Else

                'Attempt to Restore later than including backup before overwrite
                If clsGeneralMethods.RestoreConfig(gApplicationFolderName) = True Then

                    MessageBox.Show("Settings Changes Detected. Settings Restored. You must restart program to apply", "Settings Restored", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Application.Run(New frmRestartScreen)
                    Exit Sub

                End If

                'Check First Time Run - show frmSetup
                CheckFirstTimeRun(False)

            End If

        Catch ex As Exception
            MsgBox("Error: mdlStartUp " & ex.Message)
        End Try


    End Sub

    Private Sub KillProces()

        Dim p() As Process = Process.GetProcesses 'gets all processes

        For Each x As Process In p
            If x.ProcessName = Process.GetCurrentProcess.ProcessName Then 'if a process of the same name as your application
                If x.Id <> Process.GetCurrentProcess.Id Then 'IF not the id of your application
                    x.Kill() 'kill that process!
                End If
            End If
        Next

    End Sub

    Private Sub LoadProgramDefaults()

        Dim objDataSet As DataSet

        'Stages
        objDataSet = StateGetDataset("Current")
        If objDataSet.Tables(0).Rows.Count < 1 Then StageInsert("Current", True)

        objDataSet = StateGetDataset("Pending")
        If objDataSet.Tables(0).Rows.Count < 1 Then StageInsert("Pending", True)

        objDataSet = StateGetDataset("Lost")
        If objDataSet.Tables(0).Rows.Count < 1 Then StageInsert("Lost", True)

        objDataSet = StateGetDataset("Won")
        If objDataSet.Tables(0).Rows.Count < 1 Then StageInsert("Won", True)


        'Company Types
        objDataSet = CompanyTypeGetDataset("Default", False)
        If objDataSet.Tables(0).Rows.Count < 1 Then
            CompanyTypeInsert("Default", False)
            objDataSet.Clear()
        End If

        objDataSet = CompanyTypeGetDataset("Customer", True)
        If objDataSet.Tables(0).Rows.Count < 1 Then
            CompanyTypeInsert("Customer", True)
            objDataSet.Clear()
        End If

        objDataSet = CompanyTypeGetDataset("Employee", True)
        If objDataSet.Tables(0).Rows.Count < 1 Then
            CompanyTypeInsert("Employee", True)
            objDataSet.Clear()
        End If

        objDataSet = CompanyTypeGetDataset("Supplier", True)
        If objDataSet.Tables(0).Rows.Count < 1 Then
            CompanyTypeInsert("Supplier", True)
            objDataSet.Clear()
        End If

        objDataSet = CompanyTypeGetDataset("TradingAs", False)
        If objDataSet.Tables(0).Rows.Count < 1 Then
            CompanyTypeInsert("TradingAs", False)
            objDataSet.Clear()
        End If

        objDataSet = AddressTypeGetDataset("Postal")
        If objDataSet.Tables(0).Rows.Count < 1 Then
            AddressTypeInsert("Postal", True)
            objDataSet.Clear()
        End If

        objDataSet = AddressTypeGetDataset("Physical")
        If objDataSet.Tables(0).Rows.Count < 1 Then
            AddressTypeInsert("Physical", True)
            objDataSet.Clear()
        End If

        'Privileges
        objDataSet = PrivilegeGetDatasetByLevelByDesc(1, "Administrator")
        If objDataSet.Tables(0).Rows.Count < 1 Then
            PrivilegeInsert(1, "Administrator")
            objDataSet.Clear()
        End If

        'Salutations
        objDataSet = SalutationGetDataset("Mr")
        If objDataSet.Tables(0).Rows.Count < 1 Then
            SalutationInsert("Mr")
            objDataSet.Clear()
        End If

        objDataSet = SalutationGetDataset("Mrs")
        If objDataSet.Tables(0).Rows.Count < 1 Then
            SalutationInsert("Mrs")
            objDataSet.Clear()
        End If


        objDataSet = SalutationGetDataset("Miss")
        If objDataSet.Tables(0).Rows.Count < 1 Then
            SalutationInsert("Miss")
            objDataSet.Clear()
        End If


        objDataSet = SalutationGetDataset("Ms")
        If objDataSet.Tables(0).Rows.Count < 1 Then
            SalutationInsert("Ms")
            objDataSet.Clear()
        End If

        'States
        objDataSet = StateGetDataset("W.A.")
        If objDataSet.Tables(0).Rows.Count < 1 Then
            StateInsert("W.A.")
            objDataSet.Clear()
        End If

        objDataSet = StateGetDataset("N.S.W.")
        If objDataSet.Tables(0).Rows.Count < 1 Then
            StateInsert("N.S.W.")
            objDataSet.Clear()
        End If

        objDataSet = StateGetDataset("Vic")
        If objDataSet.Tables(0).Rows.Count < 1 Then
            StateInsert("Vic")
            objDataSet.Clear()
        End If

        objDataSet = StateGetDataset("S.A.")
        If objDataSet.Tables(0).Rows.Count < 1 Then
            StateInsert("S.A.")
            objDataSet.Clear()
        End If

        objDataSet = StateGetDataset("Qld")
        If objDataSet.Tables(0).Rows.Count < 1 Then
            StateInsert("Qld")
            objDataSet.Clear()
        End If

        objDataSet = StateGetDataset("N.T.")
        If objDataSet.Tables(0).Rows.Count < 1 Then
            StateInsert("N.T.")
            objDataSet.Clear()
        End If

        objDataSet = StateGetDataset("Tas")
        If objDataSet.Tables(0).Rows.Count < 1 Then
            StateInsert("Tas")
            objDataSet.Clear()
        End If

        'Country
        objDataSet = CountryGetDataset("Aus", "Australia")
        If objDataSet.Tables(0).Rows.Count < 1 Then
            CountryInsert("Aus", "Australia")
            objDataSet.Clear()
        End If


        objDataSet.Dispose()

    End Sub


End Module
