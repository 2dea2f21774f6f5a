''' <summary>
''' Drives the consent form the way a user would: each test gets its own shown form, types into its
''' controls, clicks through Ui.Click and reads the grids back with Column. The helpers build on one
''' another. FillConsent adds a patient and a study and then selects them. Sign submits the
''' e-signature and returns the newest signed consent from the audit selector. Verify re-checks the
''' selected consent and returns the result line. The assertions cover grid contents, the audit-log
''' action sequence, SHA-256 hashes, RSA signatures, and the status-bar text shown when input is
''' refused.
''' </summary>
Public Class ConsentManagerFormTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for every test, so each test works on a fresh form and starts
    ''' with empty grids and audit log.
    ''' </summary>
    Private ReadOnly form As New ConsentManagerForm()

    ''' <summary>
    ''' Showing the form runs its load-time setup before any test touches the controls.
    ''' </summary>
    Public Sub New()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    ''' <summary>
    ''' Refusals report through this status-strip label and leave the data untouched.
    ''' </summary>
    Private Function Status() As String
        Return form.ToolStripStatusLabel1.Text
    End Function

    Private Function AuditActions() As String()
        Return Column(form.dgvAuditLogs, "Action")
    End Function

    ''' <summary>
    ''' Only the ID and name vary between calls. The other fields are fixed so that grid columns
    ''' such as Site can be asserted.
    ''' </summary>
    Private Sub AddPatient(id As String, name As String)
        form.txtPatientID.Text = id
        form.txtFullName.Text = name
        form.dtpDOB.Value = New Date(1980, 5, 17)
        form.txtGender.Text = "F"
        form.txtSite.Text = "Site 1"
        form.txtContact.Text = "555-0100"
        Click(form.btnInsertPatient)
    End Sub

    ''' <summary>
    ''' Saving an existing study ID again updates that study in place instead of adding a second
    ''' one.
    ''' </summary>
    Private Sub SaveStudy(id As String, title As String)
        form.txtStudyID.Text = id
        form.txtProtocolTitle.Text = title
        form.txtPrincipalInv.Text = "Dr. Rao"
        Click(form.btnSaveStudy)
    End Sub

    ''' <summary>
    ''' The patient and study must be added before SelectedIndex 0 is set, because with empty combo
    ''' boxes that assignment would throw.
    ''' </summary>
    Private Sub FillConsent()
        AddPatient("P-001", "Ana Silva")
        SaveStudy("ST-01", "Statin Trial")
        form.cmbConsentPatient.SelectedIndex = 0
        form.cmbConsentStudy.SelectedIndex = 0
        form.txtConsentVersion.Text = "1.0"
        form.rtbConsentText.Text = "I agree to take part."
    End Sub

    ''' <summary>
    ''' Drafts never appear in cmbAuditSelect, so its last item is the consent this call just
    ''' signed. Changes made to the returned object reach the form's verification, which the tamper
    ''' test relies on.
    ''' </summary>
    Private Function Sign() As ConsentManagerForm.Consent
        form.txtESignPwd.Text = "secret"
        Click(form.btnESignSubmit)
        form.cmbAuditSelect.SelectedIndex = form.cmbAuditSelect.Items.Count - 1
        Return CType(form.cmbAuditSelect.SelectedItem, ConsentManagerForm.Consent)
    End Function

    ''' <summary>
    ''' The final line of the audit details is the "Result: ..." verdict.
    ''' </summary>
    Private Function Verify() As String
        Click(form.btnVerifyHash)
        Return form.rtbAuditDetails.Lines.Last()
    End Function

    <Fact>
    Public Sub AddPatient_ListsThePatient()
        AddPatient("P-001", "Ana Silva")
        Assert.Equal({"P-001"}, Column(form.dgvPatients, "PatientId"))
        Assert.Equal({"Ana Silva"}, Column(form.dgvPatients, "FullName"))
        Assert.Equal({"Site 1"}, Column(form.dgvPatients, "Site"))
        Assert.Equal({"Add Patient"}, AuditActions())
    End Sub

    <Fact>
    Public Sub UpdateAndDeletePatient_WorkOnTheSelectedPatient()
        AddPatient("P-001", "Ana Silva")
        AddPatient("P-002", "Ben Okoro")
        ' Making a row current loads that patient into the text boxes, so Update and Delete act on
        ' the selected row.
        form.dgvPatients.CurrentCell = form.dgvPatients.Rows(0).Cells(0)
        Assert.Equal("Ana Silva", form.txtFullName.Text)
        form.txtFullName.Text = "Ana Costa"
        Click(form.btnUpdatePatient)
        Assert.Equal({"Ana Costa", "Ben Okoro"}, Column(form.dgvPatients, "FullName"))
        form.dgvPatients.CurrentCell = form.dgvPatients.Rows(1).Cells(0)
        Click(form.btnDeletePatient)
        Assert.Equal({"P-001"}, Column(form.dgvPatients, "PatientId"))
        Assert.Equal({"Add Patient", "Add Patient", "Update Patient", "Delete Patient"}, AuditActions())
    End Sub

    <Fact>
    Public Sub SaveStudy_AddsThenUpdatesByStudyId()
        SaveStudy("ST-01", "Statin Trial")
        ' The second call reuses the ID, so the grid still has one row and the audit log records
        ' an update.
        SaveStudy("ST-01", "Statin Trial, Phase II")
        Assert.Equal({"Statin Trial, Phase II"}, Column(form.dgvStudies, "ProtocolTitle"))
        Assert.Equal({"Add Study", "Update Study"}, AuditActions())
    End Sub

    <Fact>
    Public Sub SaveDraft_StoresTheSha256OfItsContent()
        FillConsent()
        Click(form.btnSaveConsentDraft)
        ' The draft hash covers patient ID, study ID, version and text joined by "|", rendered as
        ' lowercase hex without dashes.
        Dim expected = Security.Cryptography.SHA256.Create().ComputeHash(Text.Encoding.UTF8.GetBytes("P-001|ST-01|1.0|I agree to take part."))
        Assert.Equal({BitConverter.ToString(expected).Replace("-", "").ToLower()}, Column(form.dgvConsents, "Hash"))
        Assert.Equal({"Draft"}, Column(form.dgvConsents, "Status"))
        ' A draft is not offered for audit; only signed consents are listed.
        Assert.Equal(0, form.cmbAuditSelect.Items.Count)
    End Sub

    <Fact>
    Public Sub ESign_StoresASignedConsent_AndClearsThePassword()
        FillConsent()
        Dim consent = Sign()
        ' Signing clears the password box.
        Assert.Equal("", form.txtESignPwd.Text)
        Assert.Equal({"Signed"}, Column(form.dgvConsents, "Status"))
        ' A signed consent's hash appends "|" and its timestamp in round-trip "o" format, so the
        ' signing moment is bound into the hash.
        Dim hash = Security.Cryptography.SHA256.Create().ComputeHash(Text.Encoding.UTF8.GetBytes(
            "P-001|ST-01|1.0|I agree to take part.|" & consent.Timestamp.ToString("o")))
        Assert.Equal(BitConverter.ToString(hash).Replace("-", "").ToLower(), consent.Hash)
        ' Loading only the stored public key and verifying the recomputed hash with SHA-256 and
        ' PKCS#1 padding shows that the signature matches this content.
        Using key As New Security.Cryptography.RSACryptoServiceProvider()
            key.FromXmlString(consent.PublicKey)
            Assert.True(key.VerifyHash(hash, consent.Signature, Security.Cryptography.HashAlgorithmName.SHA256, Security.Cryptography.RSASignaturePadding.Pkcs1))
        End Using
    End Sub

    <Fact>
    Public Sub Verify_IsValid_AndInvalidOnceTheStoredTextChanges()
        FillConsent()
        Dim consent = Sign()
        Assert.Equal("Result: VALID", Verify())
        Assert.Contains($"Stored hash: {consent.Hash}", form.rtbAuditDetails.Lines)
        ' Once the stored text is altered, the recomputed hash no longer equals the stored one.
        consent.Text = "I do not agree."
        Assert.Equal("Result: INVALID", Verify())
        Assert.Equal("Verify", AuditActions().Last())
    End Sub

    <Fact>
    Public Sub NewKeys_SignLaterConsents_AndEarlierOnesStillVerify()
        FillConsent()
        Dim first = Sign()
        ' Regenerating keys must not invalidate earlier consents, because each consent keeps the
        ' public key it was signed with.
        form.GenerateNewRSAKeysToolStripMenuItem.PerformClick()
        Dim second = Sign()
        Assert.NotEqual(first.PublicKey, second.PublicKey)
        ' Index 0 is the first consent, which was signed under the old key.
        form.cmbAuditSelect.SelectedIndex = 0
        Assert.Equal("Result: VALID", Verify())
        Assert.Contains("Generate Keys", AuditActions())
    End Sub

    <Fact>
    Public Sub ExportAuditLog_WritesCsvUnderAHeader()
        ' The name contains double quotes so that the test exercises CSV quote doubling.
        AddPatient("P-001", "Ana ""A"" Silva")
        Dim path = IO.Path.GetTempFileName()
        form.ExportAuditLog(path)
        Dim lines = IO.File.ReadAllLines(path)
        IO.File.Delete(path)
        Assert.Equal("Timestamp,Action,Details", lines(0))
        ' Each field is quoted, and an embedded quote is doubled. A name with a quoted middle part
        ' therefore appears in the Details field as the ID, a space, then the name with each of
        ' its quotes doubled.
        Assert.Matches("^""[0-9-]+ [0-9:]+"",""Add Patient"",""P-001 Ana """"A"""" Silva""$", lines(1))
        ' The header plus the one audit entry from the single add.
        Assert.Equal(2, lines.Length)
    End Sub

    <Fact>
    Public Sub Refusals_ChangeNothing()
        ' An empty ID and, next, an empty name are each refused with the same message.
        AddPatient("", "No Id")
        Assert.Equal("Patient ID and Full Name are required.", Status())
        AddPatient("P-001", "")
        Assert.Equal("Patient ID and Full Name are required.", Status())
        AddPatient("P-001", "Ana Silva")
        ' A duplicate ID is refused, and the first patient's name stays unchanged.
        AddPatient("P-001", "Someone Else")
        Assert.Equal("Patient ID P-001 is already on file.", Status())
        Assert.Equal({"Ana Silva"}, Column(form.dgvPatients, "FullName"))
        SaveStudy("ST-01", "")
        Assert.Equal("Study ID and Protocol Title are required.", Status())
        Assert.Empty(Column(form.dgvStudies, "StudyId"))
        ' No patient or study exists yet, so the draft is refused.
        Click(form.btnSaveConsentDraft)
        Assert.Equal("A consent needs a patient, a study and a version.", Status())
        FillConsent()
        form.txtConsentVersion.Text = ""
        Click(form.btnSaveConsentDraft)
        Assert.Equal("A consent needs a patient, a study and a version.", Status())
        form.txtConsentVersion.Text = "1.0"
        ' An empty password blocks signing. The empty consent grid then shows that no refused
        ' draft or signature was stored.
        form.txtESignPwd.Text = ""
        Click(form.btnESignSubmit)
        Assert.Equal("Type your e-signature password to sign.", Status())
        Assert.Empty(Column(form.dgvConsents, "ConsentId"))
    End Sub
End Class
