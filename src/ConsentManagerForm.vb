<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ConsentManagerForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these fields, and assigning a new control to a field
    ''' moves those handlers onto the new object.
    ''' </summary>
    Friend WithEvents _mainMenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents _fileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _exitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _toolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _generateRsaKeysToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _exportAuditLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _helpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _aboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _mainTabControl As System.Windows.Forms.TabControl
    Friend WithEvents _patientsTabPage As System.Windows.Forms.TabPage
    Friend WithEvents _studiesTabPage As System.Windows.Forms.TabPage
    Friend WithEvents _consentsTabPage As System.Windows.Forms.TabPage
    Friend WithEvents _auditTabPage As System.Windows.Forms.TabPage
    Friend WithEvents _mainStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents _statusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents _patientsSplitContainer As System.Windows.Forms.SplitContainer
    Friend WithEvents _patientsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _patientDetailsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents _addPatientButton As System.Windows.Forms.Button
    Friend WithEvents _patientEmailTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _patientEmailLabel As System.Windows.Forms.Label
    Friend WithEvents _patientPhoneTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _patientPhoneLabel As System.Windows.Forms.Label
    Friend WithEvents _patientDobPicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents _patientDobLabel As System.Windows.Forms.Label
    Friend WithEvents _patientMrnTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _patientMrnLabel As System.Windows.Forms.Label
    Friend WithEvents _patientLastNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _patientLastNameLabel As System.Windows.Forms.Label
    Friend WithEvents _patientFirstNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _patientFirstNameLabel As System.Windows.Forms.Label
    Friend WithEvents _updatePatientButton As System.Windows.Forms.Button
    Friend WithEvents _deletePatientButton As System.Windows.Forms.Button
    Friend WithEvents _studiesSplitContainer As System.Windows.Forms.SplitContainer
    Friend WithEvents _studiesGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _studyDetailsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents _addStudyButton As System.Windows.Forms.Button
    Friend WithEvents _studyProtocolTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _studyProtocolLabel As System.Windows.Forms.Label
    Friend WithEvents _studyPiTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _studyPiLabel As System.Windows.Forms.Label
    Friend WithEvents _studyTitleTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _studyTitleLabel As System.Windows.Forms.Label
    Friend WithEvents _studyIdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _studyIdLabel As System.Windows.Forms.Label
    Friend WithEvents _consentsSplitContainer As System.Windows.Forms.SplitContainer
    Friend WithEvents _consentsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _consentCreationGroup As System.Windows.Forms.GroupBox
    Friend WithEvents _signAndTimestampButton As System.Windows.Forms.Button
    Friend WithEvents _generateHashButton As System.Windows.Forms.Button
    Friend WithEvents _signaturePinTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _signaturePinLabel As System.Windows.Forms.Label
    Friend WithEvents _consentDocumentTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents _consentDocumentLabel As System.Windows.Forms.Label
    Friend WithEvents _studySelectionComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _studySelectionLabel As System.Windows.Forms.Label
    Friend WithEvents _patientSelectionComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _patientSelectionLabel As System.Windows.Forms.Label
    Friend WithEvents _consentVersionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _consentVersionLabel As System.Windows.Forms.Label
    Friend WithEvents _auditSplitContainer As System.Windows.Forms.SplitContainer
    Friend WithEvents _auditLogsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _verificationGroup As System.Windows.Forms.GroupBox
    Friend WithEvents _verifyConsentButton As System.Windows.Forms.Button
    Friend WithEvents _verificationResultTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents _verificationResultLabel As System.Windows.Forms.Label
    Friend WithEvents _consentToVerifyComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _consentToVerifyLabel As System.Windows.Forms.Label
    Friend WithEvents _toolTip As System.Windows.Forms.ToolTip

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
    Protected Overridable Sub DisposeManagedResources(ByVal disposing As Boolean)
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

End Class
