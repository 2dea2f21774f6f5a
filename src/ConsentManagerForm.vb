<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ConsentManagerForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these fields, and assigning a new control to a field
    ''' moves those handlers onto the new object.
    ''' </summary>
    Friend WithEvents MainMenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Its Click handler replaces _signingKey; consents signed before that still verify because
    ''' each one stores its own public key.
    ''' </summary>
    Friend WithEvents GenerateNewRSAKeysToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportAuditLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MainTabControl As System.Windows.Forms.TabControl
    Friend WithEvents TabPatients As System.Windows.Forms.TabPage
    Friend WithEvents TabStudies As System.Windows.Forms.TabPage
    Friend WithEvents TabConsents As System.Windows.Forms.TabPage
    Friend WithEvents TabAudit As System.Windows.Forms.TabPage
    Friend WithEvents MainStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents SplitContainerPatients As System.Windows.Forms.SplitContainer
    Friend WithEvents dgvPatients As System.Windows.Forms.DataGridView
    Friend WithEvents grpPatientDetails As System.Windows.Forms.GroupBox
    Friend WithEvents btnUpdatePatient As System.Windows.Forms.Button
    Friend WithEvents txtContact As System.Windows.Forms.TextBox
    Friend WithEvents lblContact As System.Windows.Forms.Label
    Friend WithEvents txtSite As System.Windows.Forms.TextBox
    Friend WithEvents lblSite As System.Windows.Forms.Label
    Friend WithEvents dtpDOB As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblDOB As System.Windows.Forms.Label
    Friend WithEvents txtGender As System.Windows.Forms.TextBox
    Friend WithEvents lblGender As System.Windows.Forms.Label
    Friend WithEvents txtFullName As System.Windows.Forms.TextBox
    Friend WithEvents lblFullName As System.Windows.Forms.Label
    Friend WithEvents txtPatientID As System.Windows.Forms.TextBox
    Friend WithEvents lblPatientID As System.Windows.Forms.Label
    Friend WithEvents btnDeletePatient As System.Windows.Forms.Button
    Friend WithEvents btnInsertPatient As System.Windows.Forms.Button
    Friend WithEvents SplitContainerStudies As System.Windows.Forms.SplitContainer
    Friend WithEvents dgvStudies As System.Windows.Forms.DataGridView
    Friend WithEvents grpStudyDetails As System.Windows.Forms.GroupBox
    Friend WithEvents btnSaveStudy As System.Windows.Forms.Button
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents txtPrincipalInv As System.Windows.Forms.TextBox
    Friend WithEvents lblPrincipalInv As System.Windows.Forms.Label
    Friend WithEvents txtProtocolTitle As System.Windows.Forms.TextBox
    Friend WithEvents lblProtocolTitle As System.Windows.Forms.Label
    Friend WithEvents txtStudyID As System.Windows.Forms.TextBox
    Friend WithEvents lblStudyID As System.Windows.Forms.Label
    Friend WithEvents SplitContainerConsents As System.Windows.Forms.SplitContainer
    Friend WithEvents dgvConsents As System.Windows.Forms.DataGridView
    Friend WithEvents grpConsentCreation As System.Windows.Forms.GroupBox
    Friend WithEvents btnSaveConsentDraft As System.Windows.Forms.Button
    Friend WithEvents btnESignSubmit As System.Windows.Forms.Button
    ''' <summary>
    ''' btnESignSubmit_Click refuses to sign while this box is empty and clears it once the signed
    ''' consent is stored.
    ''' </summary>
    Friend WithEvents txtESignPwd As System.Windows.Forms.TextBox
    Friend WithEvents lblESignPwd As System.Windows.Forms.Label
    Friend WithEvents rtbConsentText As System.Windows.Forms.RichTextBox
    Friend WithEvents lblConsentText As System.Windows.Forms.Label
    Friend WithEvents cmbConsentStudy As System.Windows.Forms.ComboBox
    Friend WithEvents lblSelectStudy As System.Windows.Forms.Label
    Friend WithEvents cmbConsentPatient As System.Windows.Forms.ComboBox
    Friend WithEvents lblSelectPatient As System.Windows.Forms.Label
    Friend WithEvents txtConsentVersion As System.Windows.Forms.TextBox
    Friend WithEvents lblConsentVersion As System.Windows.Forms.Label
    Friend WithEvents SplitContainerAudit As System.Windows.Forms.SplitContainer
    Friend WithEvents dgvAuditLogs As System.Windows.Forms.DataGridView
    Friend WithEvents grpVerification As System.Windows.Forms.GroupBox
    Friend WithEvents btnVerifyHash As System.Windows.Forms.Button
    Friend WithEvents rtbAuditDetails As System.Windows.Forms.RichTextBox
    Friend WithEvents lblDigitalFingerprint As System.Windows.Forms.Label
    ''' <summary>
    ''' RefreshViews fills this list with signed consents only, shown by ConsentId; drafts never
    ''' appear here.
    ''' </summary>
    Friend WithEvents cmbAuditSelect As System.Windows.Forms.ComboBox
    Friend WithEvents lblSelectAudit As System.Windows.Forms.Label
    Friend WithEvents MainToolTip As System.Windows.Forms.ToolTip

    ''' <summary>
    ''' The control fields above hold Nothing until they are assigned, so InitializeComponent is
    ''' called before anything else in the constructor.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Frees the designer's component container only when disposing is True, then always passes the
    ''' same flag to the base form's Dispose.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base class still releases the form even if disposing the
        ' container throws.
        Try
            ' A False flag means the call did not come from an explicit Dispose, so the managed
            ' container is left alone. _components may also be Nothing, which this check allows
            ' for.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' This runs on both paths, whether or not the container was disposed, so the base form
            ' always gets the same disposing value.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' PatientId is the lookup key for the grid, the consent combo box and the duplicate check.
    ''' ReadPatientFields never writes it, so it is fixed once the patient is inserted.
    ''' </summary>
    Public Class Patient
        Public Property PatientId As String
        Public Property FullName As String
        Public Property DateOfBirth As Date
        Public Property Gender As String
        Public Property Site As String
        Public Property Contact As String
    End Class

    Public Class Study
        Public Property StudyId As String
        Public Property ProtocolTitle As String
        Public Property PrincipalInvestigator As String
        Public Property Description As String
    End Class

    ''' <summary>
    ''' Drafts get a Hash but no Signature or PublicKey; btnESignSubmit_Click fills all three for
    ''' signed consents. Hash holds the lowercase hex of the SHA-256 digest from HashContent.
    ''' </summary>
    Public Class Consent
        Public Property ConsentId As String
        Public Property PatientId As String
        Public Property StudyId As String
        Public Property Version As String
        Public Property Text As String
        Public Property Status As String
        ''' <summary>
        ''' When the draft was saved, or when the consent was signed.
        ''' </summary>
        Public Property Timestamp As Date
        Public Property Hash As String
        Public Property Signature As Byte()
        Public Property PublicKey As String
    End Class

    ''' <summary>
    ''' AddAudit creates every entry. The list only grows, and ExportAuditLog writes it out in
    ''' insertion order.
    ''' </summary>
    Public Class AuditEntry
        Public Property Timestamp As Date
        Public Property Action As String
        Public Property Details As String
    End Class

    ''' <summary>
    ''' Everything lives in these in-memory lists. Nothing here loads them from storage, and only
    ''' the audit entries can be written out, through ExportAuditLog.
    ''' </summary>
    Private _patients As New List(Of Patient)()
    Private _studies As New List(Of Study)()
    Private _consents As New List(Of Consent)()
    Private _auditEntries As New List(Of AuditEntry)()
    ''' <summary>
    ''' Created along with the form and swapped by the Generate New RSA Keys menu. Each signature
    ''' also stores this key's public half, so verification never depends on the key that is current
    ''' now.
    ''' </summary>
    Private _signingKey As New Security.Cryptography.RSACryptoServiceProvider(2048)

    ''' <summary>
    ''' DisplayMember and ValueMember are set before RefreshViews binds the lists, so the combo
    ''' boxes show names and titles while SelectedValue yields the PatientId or StudyId that
    ''' ConsentFromForm reads. cmbAuditSelect gets no ValueMember because btnVerifyHash_Click reads
    ''' its SelectedItem as a whole Consent.
    ''' </summary>
    Private Sub ConsentManagerForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cmbConsentPatient.DisplayMember = "FullName"
        cmbConsentPatient.ValueMember = "PatientId"
        cmbConsentStudy.DisplayMember = "ProtocolTitle"
        cmbConsentStudy.ValueMember = "StudyId"
        cmbAuditSelect.DisplayMember = "ConsentId"
        RefreshViews()
    End Sub

    Private Sub SetStatus(message As String)
        ToolStripStatusLabel1.Text = message
    End Sub

    ''' <summary>
    ''' A fresh copy is bound on each call, so the grid gets a new data source and shows the added
    ''' row. RefreshViews does not touch this grid. The status bar then shows "action: details".
    ''' </summary>
    Private Sub AddAudit(action As String, details As String)
        _auditEntries.Add(New AuditEntry With {.Timestamp = DateTime.Now, .Action = action, .Details = details})
        dgvAuditLogs.DataSource = _auditEntries.ToList()
        SetStatus($"{action}: {details}")
    End Sub

    ''' <summary>
    ''' Rebinds every view except the audit grid from copies of the lists. The consent grid gets a
    ''' projection with Patient and Study columns and leaves out Text, Signature and PublicKey.
    ''' </summary>
    Private Sub RefreshViews()
        dgvPatients.DataSource = _patients.ToList()
        dgvStudies.DataSource = _studies.ToList()
        dgvConsents.DataSource = _consents.Select(Function(c) New With {
            c.ConsentId, .Patient = c.PatientId, .Study = c.StudyId, c.Version, c.Status, .Time = c.Timestamp, c.Hash}).ToList()
        cmbConsentPatient.DataSource = _patients.ToList()
        cmbConsentStudy.DataSource = _studies.ToList()
        cmbAuditSelect.DataSource = _consents.Where(Function(c) c.Status = "Signed").ToList()
    End Sub

#Region "Patients and studies"
    Private Function SelectedPatient() As Patient
        If dgvPatients.CurrentRow Is Nothing Then Return Nothing
        Return _patients.Find(Function(p) p.PatientId = CStr(dgvPatients.CurrentRow.Cells("PatientId").Value))
    End Function

    ''' <summary>
    ''' With no match the text boxes keep their current contents.
    ''' </summary>
    Private Sub dgvPatients_SelectionChanged(sender As Object, e As EventArgs) Handles dgvPatients.SelectionChanged
        Dim patient = SelectedPatient()
        If patient Is Nothing Then Return
        txtPatientID.Text = patient.PatientId
        txtFullName.Text = patient.FullName
        dtpDOB.Value = patient.DateOfBirth
        txtGender.Text = patient.Gender
        txtSite.Text = patient.Site
        txtContact.Text = patient.Contact
    End Sub

    ''' <summary>
    ''' Copies the fields into the patient, or returns False with a status message when the Patient ID
    ''' or Full Name is missing.
    ''' </summary>
    Private Function ReadPatientFields(patient As Patient) As Boolean
        ' Whitespace-only input counts as missing, because "   " trims to "".
        If txtPatientID.Text.Trim() = "" OrElse txtFullName.Text.Trim() = "" Then
            SetStatus("Patient ID and Full Name are required.")
            Return False
        End If
        ' PatientId is left alone, so btnInsertPatient_Click must set it first and
        ' btnUpdatePatient_Click keeps the stored ID even if the box was edited.
        patient.FullName = txtFullName.Text.Trim()
        patient.DateOfBirth = dtpDOB.Value.Date
        patient.Gender = txtGender.Text.Trim()
        patient.Site = txtSite.Text.Trim()
        patient.Contact = txtContact.Text.Trim()
        Return True
    End Function

    Private Sub btnInsertPatient_Click(sender As Object, e As EventArgs) Handles btnInsertPatient.Click
        ' The ID is set before the fields are validated. A missing-field message therefore takes
        ' priority over the duplicate message below.
        Dim patient As New Patient With {.PatientId = txtPatientID.Text.Trim()}
        If Not ReadPatientFields(patient) Then Return
        ' IDs are compared after trimming, so " P1" and "P1" count as the same patient and nothing
        ' is added.
        If _patients.Exists(Function(p) p.PatientId = patient.PatientId) Then
            SetStatus($"Patient ID {patient.PatientId} is already on file.")
            Return
        End If
        _patients.Add(patient)
        RefreshViews()
        AddAudit("Add Patient", $"{patient.PatientId} {patient.FullName}")
    End Sub

    ''' <summary>
    ''' The selected Patient object is edited in place, so its position in _patients does not
    ''' change.
    ''' </summary>
    Private Sub btnUpdatePatient_Click(sender As Object, e As EventArgs) Handles btnUpdatePatient.Click
        Dim patient = SelectedPatient()
        If patient Is Nothing Then
            SetStatus("Select a patient to update.")
        ElseIf ReadPatientFields(patient) Then
            RefreshViews()
            AddAudit("Update Patient", $"{patient.PatientId} {patient.FullName}")
        End If
    End Sub

    Private Sub btnDeletePatient_Click(sender As Object, e As EventArgs) Handles btnDeletePatient.Click
        Dim patient = SelectedPatient()
        If patient Is Nothing Then
            SetStatus("Select a patient to delete.")
            Return
        End If
        ' Only the patient object is removed. Consents holding its PatientId stay in _consents.
        _patients.Remove(patient)
        RefreshViews()
        AddAudit("Delete Patient", $"{patient.PatientId} {patient.FullName}")
    End Sub

    ''' <summary>
    ''' Works as insert-or-update keyed by the trimmed Study ID. If "S1" exists, its other fields
    ''' are overwritten and logged as "Update Study"; otherwise a new study is added. A study's ID
    ''' cannot be renamed, since a changed ID creates a new study.
    ''' </summary>
    Private Sub btnSaveStudy_Click(sender As Object, e As EventArgs) Handles btnSaveStudy.Click
        If txtStudyID.Text.Trim() = "" OrElse txtProtocolTitle.Text.Trim() = "" Then
            SetStatus("Study ID and Protocol Title are required.")
            Return
        End If
        Dim study = _studies.Find(Function(s) s.StudyId = txtStudyID.Text.Trim())
        ' The action is chosen before the new study is added, so the log records whether the ID
        ' existed beforehand.
        Dim action = If(study Is Nothing, "Add Study", "Update Study")
        If study Is Nothing Then
            study = New Study With {.StudyId = txtStudyID.Text.Trim()}
            _studies.Add(study)
        End If
        study.ProtocolTitle = txtProtocolTitle.Text.Trim()
        study.PrincipalInvestigator = txtPrincipalInv.Text.Trim()
        study.Description = txtDescription.Text.Trim()
        RefreshViews()
        AddAudit(action, $"{study.StudyId} {study.ProtocolTitle}")
    End Sub
#End Region

#Region "Consents, signatures and verification"
    ''' <summary>
    ''' SHA-256 over the consent's patient, study, version and text, and for a signed consent its
    ''' signing time.
    ''' </summary>
    Private Shared Function HashContent(consent As Consent) As Byte()
        ' Fields are joined with "|". Patient P1, study S1, version 2 and text "Hi" give
        ' "P1|S1|2|Hi". String.Join treats a Nothing field as empty text.
        Dim content = String.Join("|", consent.PatientId, consent.StudyId, consent.Version, consent.Text)
        ' A draft's hash covers content only, while a signed consent also binds its signing time.
        ' The round-trip "o" format keeps the full precision of Timestamp, so btnVerifyHash_Click
        ' rebuilds exactly the same string as long as Timestamp is unchanged.
        If consent.Status = "Signed" Then content &= "|" & consent.Timestamp.ToString("o")
        Using sha = Security.Cryptography.SHA256.Create()
            Return sha.ComputeHash(System.Text.Encoding.UTF8.GetBytes(content))
        End Using
    End Function

    ''' <summary>
    ''' Bytes AB and 01 become "AB-01" from BitConverter, then "ab01". A 32-byte SHA-256 digest
    ''' gives 64 characters.
    ''' </summary>
    Private Shared Function ToHex(bytes As Byte()) As String
        Return BitConverter.ToString(bytes).Replace("-", "").ToLowerInvariant()
    End Function

    ''' <summary>
    ''' Returns Nothing after setting a status message when a selection or the version is missing.
    ''' The ID numbers from the current count: with three consents stored the next is "CNS-0004".
    ''' The shown code only ever appends to _consents, so IDs do not repeat. The version is trimmed,
    ''' but the consent text is kept exactly as typed. Timestamp is taken here, and for a signed
    ''' consent that becomes the signing time.
    ''' </summary>
    Private Function ConsentFromForm(status As String) As Consent
        If cmbConsentPatient.SelectedValue Is Nothing OrElse cmbConsentStudy.SelectedValue Is Nothing OrElse txtConsentVersion.Text.Trim() = "" Then
            SetStatus("A consent needs a patient, a study and a version.")
            Return Nothing
        End If
        Return New Consent With {
            .ConsentId = $"CNS-{_consents.Count + 1:0000}", .PatientId = CStr(cmbConsentPatient.SelectedValue),
            .StudyId = CStr(cmbConsentStudy.SelectedValue), .Version = txtConsentVersion.Text.Trim(),
            .Text = rtbConsentText.Text, .Status = status, .Timestamp = DateTime.Now}
    End Function

    ''' <summary>
    ''' A draft is hashed but not signed, and it never appears in cmbAuditSelect.
    ''' </summary>
    Private Sub btnSaveConsentDraft_Click(sender As Object, e As EventArgs) Handles btnSaveConsentDraft.Click
        Dim consent = ConsentFromForm("Draft")
        If consent Is Nothing Then Return
        consent.Hash = ToHex(HashContent(consent))
        _consents.Add(consent)
        RefreshViews()
        AddAudit("Save Draft", $"{consent.ConsentId} for {consent.PatientId} in {consent.StudyId} v{consent.Version}, SHA-256 {consent.Hash}")
    End Sub

    ''' <summary>
    ''' ConsentFromForm runs first, so missing patient, study or version is reported before an empty
    ''' password. Status "Signed" makes HashContent include the Timestamp set there.
    ''' </summary>
    Private Sub btnESignSubmit_Click(sender As Object, e As EventArgs) Handles btnESignSubmit.Click
        Dim consent = ConsentFromForm("Signed")
        If consent Is Nothing Then Return
        If txtESignPwd.Text = "" Then
            SetStatus("Type your e-signature password to sign.")
            Return
        End If
        ' The raw digest is kept for SignHash, and the hex form goes into the record and the audit
        ' text.
        Dim hash = HashContent(consent)
        consent.Hash = ToHex(hash)
        ' Signs the precomputed SHA-256 digest with PKCS#1 v1.5 padding; btnVerifyHash_Click
        ' checks it with the same hash name and padding.
        consent.Signature = _signingKey.SignHash(hash, Security.Cryptography.HashAlgorithmName.SHA256, Security.Cryptography.RSASignaturePadding.Pkcs1)
        ' False exports only the public parameters, so the stored XML can verify a signature but
        ' not create one.
        consent.PublicKey = _signingKey.ToXmlString(False)
        txtESignPwd.Clear()
        _consents.Add(consent)
        RefreshViews()
        AddAudit("E-Sign", $"{consent.ConsentId} for {consent.PatientId} in {consent.StudyId} v{consent.Version} signed at {consent.Timestamp:o}, SHA-256 {consent.Hash}")
    End Sub

    ''' <summary>
    ''' The hash is recomputed from the stored fields, and the key is rebuilt from the consent's own
    ''' PublicKey, so this works after key regeneration. A result counts as VALID only if the
    ''' recomputed hex equals the stored Hash and the signature checks out. AndAlso skips the
    ''' signature check once the hashes differ. Any change to patient, study, version, text or
    ''' Timestamp alters the hash and yields INVALID.
    ''' </summary>
    Private Sub btnVerifyHash_Click(sender As Object, e As EventArgs) Handles btnVerifyHash.Click
        Dim consent = TryCast(cmbAuditSelect.SelectedItem, Consent)
        If consent Is Nothing Then
            SetStatus("Select a signed consent to verify.")
            Return
        End If
        Dim hash = HashContent(consent)
        Dim valid As Boolean
        Using key As New Security.Cryptography.RSACryptoServiceProvider()
            key.FromXmlString(consent.PublicKey)
            valid = ToHex(hash) = consent.Hash AndAlso
                key.VerifyHash(hash, consent.Signature, Security.Cryptography.HashAlgorithmName.SHA256, Security.Cryptography.RSASignaturePadding.Pkcs1)
        End Using
        ' The same result word goes to the details box and to the audit entry.
        Dim result = If(valid, "VALID", "INVALID")
        rtbAuditDetails.Text = String.Join(Environment.NewLine,
            $"Consent: {consent.ConsentId} (patient {consent.PatientId}, study {consent.StudyId}, version {consent.Version})",
            $"Stored hash: {consent.Hash}", $"Recomputed hash: {ToHex(hash)}", $"Signed at: {consent.Timestamp:o}", $"Result: {result}")
        AddAudit("Verify", $"{consent.ConsentId}: {result}")
    End Sub
#End Region

#Region "Menus"
    ''' <summary>
    ''' The new pair is used only for signatures made after this point. Existing consents keep the
    ''' public keys they were signed with.
    ''' </summary>
    Private Sub GenerateNewRSAKeysToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GenerateNewRSAKeysToolStripMenuItem.Click
        _signingKey = New Security.Cryptography.RSACryptoServiceProvider(2048)
        AddAudit("Generate Keys", "New 2048-bit RSA key pair for later signatures.")
    End Sub

    Private Sub ExportAuditLogToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportAuditLogToolStripMenuItem.Click
        Using dialog As New SaveFileDialog With {.Filter = "CSV files (*.csv)|*.csv", .FileName = "audit-log.csv"}
            If dialog.ShowDialog(Me) = DialogResult.OK Then ExportAuditLog(dialog.FileName)
        End Using
    End Sub

    ''' <summary>
    ''' Friend, so code elsewhere in the assembly can call it with a path directly. Rows take the
    ''' header's column order, and timestamps use a 24-hour clock to the second. The export's own
    ''' audit entry is added after writing, so it is not in the file, and it is skipped if writing
    ''' throws.
    ''' </summary>
    Friend Sub ExportAuditLog(path As String)
        Csv.WriteFile(path, "Timestamp,Action,Details", _auditEntries.Select(Function(entry) {
            entry.Timestamp.ToString("yyyy-MM-dd HH:mm:ss"), entry.Action, entry.Details}))
        AddAudit("Export Audit Log", path)
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        ' The version shown is Application.ProductVersion for the running assembly.
        MessageBox.Show(Me, $"Clinical Trial Consent Manager{Environment.NewLine}Version {Application.ProductVersion}", "About")
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        ' Close raises the form's closing events like the window's close button would.
        Close()
    End Sub
#End Region

End Class
