Option Strict Off
Option Explicit On

Namespace SelreBex2DataSet1TableAdapters
    
    Partial Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Function UpdateDeletedRows(ByVal dataSet As SelreBex2DataSet1, ByVal allChangedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)) As Integer
            Dim result As Integer = 0
            If (Not (Me._webVacanciesTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.WebVacancies.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._webVacanciesTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._geoPostcodesDTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.GeoPostcodesD.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._geoPostcodesDTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._countriesTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Countries.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._countriesTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._desktopTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Desktop.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._desktopTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._diaryTableTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.DiaryTable.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._diaryTableTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._disbursementsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Disbursements.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._disbursementsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._disciplinesTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Disciplines.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._disciplinesTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._employmentsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Employments.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._employmentsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._geoPostcodesTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.GeoPostcodes.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._geoPostcodesTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._geoPostcodesUSTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.GeoPostcodesUS.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._geoPostcodesUSTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._contracts2TableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Contracts2.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._contracts2TableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._hotListsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.HotLists.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._hotListsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._interviewsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Interviews.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._interviewsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._invoiceItemsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.InvoiceItems.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._invoiceItemsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._invoicesTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Invoices.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._invoicesTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._jobTitlesTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.JobTitles.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._jobTitlesTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._journalTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Journal.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._journalTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._leadsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Leads.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._leadsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._countiesTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Counties.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._countiesTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._contractorsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Contractors.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._contractorsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._logDataTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.LogData.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._logDataTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._candidatesTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Candidates.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._candidatesTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._attachmentsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Attachments.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._attachmentsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._availabilityTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Availability.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._availabilityTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._bankDetailsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.BankDetails.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._bankDetailsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._blacklistsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Blacklists.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._blacklistsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._bookedFeesTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.BookedFees.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._bookedFeesTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._branchCompaniesTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.BranchCompanies.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._branchCompaniesTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._candidateRefsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.CandidateRefs.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._candidateRefsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._candidatesList2TableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.CandidatesList2.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._candidatesList2TableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._contactStatusTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.ContactStatus.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._contactStatusTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._certificatesTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Certificates.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._certificatesTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._certificationsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Certifications.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._certificationsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._clientTermsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.ClientTerms.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._clientTermsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._collectionsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Collections.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._collectionsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._companiesTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Companies.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._companiesTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._complianceTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Compliance.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._complianceTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._contactsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Contacts.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._contactsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._locationsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Locations.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._locationsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._logDataIndexTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.LogDataIndex.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._logDataIndexTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._vacanciesTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Vacancies.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._vacanciesTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._staffDaysTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.StaffDays.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._staffDaysTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._servicesTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Services.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._servicesTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._settingsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Settings.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._settingsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._sgmtInstancesTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.SgmtInstances.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._sgmtInstancesTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._shiftsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Shifts.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._shiftsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._skillAliasesTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.SkillAliases.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._skillAliasesTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._skillInstancesTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.SkillInstances.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._skillInstancesTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._sMSTextsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.SMSTexts.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._sMSTextsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._statusTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Status.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._statusTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._logItemsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.LogItems.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._logItemsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._subLocationsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.SubLocations.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._subLocationsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._teamsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Teams.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._teamsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._timeRegisterTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.TimeRegister.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._timeRegisterTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._titlesTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Titles.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._titlesTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._typesTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Types.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._typesTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._userActivitiesTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.UserActivities.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._userActivitiesTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._usersTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Users.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._usersTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._segmentsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Segments.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._segmentsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._sectorsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Sectors.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._sectorsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._sectorInstancesTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.SectorInstances.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._sectorInstancesTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._pendingContractsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.PendingContracts.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._pendingContractsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._logNotes2TableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.LogNotes2.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._logNotes2TableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._logsArchiveTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.LogsArchive.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._logsArchiveTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._marketMapTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.MarketMap.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._marketMapTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._notesTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Notes.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._notesTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._offersTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Offers.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._offersTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._officesTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Offices.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._officesTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._operativesTimeTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.OperativesTime.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._operativesTimeTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._placementsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Placements.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._placementsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._searchItemsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.SearchItems.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._searchItemsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._profileInstancesTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.ProfileInstances.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._profileInstancesTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._profilesTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Profiles.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._profilesTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._queryTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Query.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._queryTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._rateInstancesTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.RateInstances.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._rateInstancesTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._ratesTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Rates.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._ratesTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._searchesTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Searches.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._searchesTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._addressesTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Addresses.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._addressesTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._skillsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Skills.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing)  _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._skillsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            Return result
        End Function
        
    End Class
    
End Namespace
