<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ConsentManagerForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these fields, and assigning a new control to a field
    ''' moves those handlers onto the new object.
    ''' </summary>
    Friend WithEvents MainMenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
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
