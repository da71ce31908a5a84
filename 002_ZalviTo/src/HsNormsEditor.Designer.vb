<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HsNormsEditor
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HsNormsEditor))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.btnKeyAsk = New System.Windows.Forms.Button()
        Me.txt_STD_Name = New System.Windows.Forms.Label()
        Me.txtLockStatus = New System.Windows.Forms.Label()
        Me.btnDelVerification = New System.Windows.Forms.Button()
        Me.btnAddVerification = New System.Windows.Forms.Button()
        Me.btnAddKey = New System.Windows.Forms.Button()
        Me.dgvVerifications = New System.Windows.Forms.DataGridView()
        Me.HsChkVerificationUID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HsChkVerificationTitle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HsChkVerificationDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txt_STD_UID = New System.Windows.Forms.Label()
        Me.btnUnlock = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnLock = New System.Windows.Forms.Button()
        Me.txtHsNormTitle = New System.Windows.Forms.Label()
        Me.txtHsNormEso = New System.Windows.Forms.Label()
        Me.txtNsNormID = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.trvHsNormSR = New System.Windows.Forms.TreeView()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.tsbNew = New System.Windows.Forms.ToolStripButton()
        Me.tsbOpen = New System.Windows.Forms.ToolStripButton()
        Me.tsbSave = New System.Windows.Forms.ToolStripButton()
        Me.tsbCopyParts = New System.Windows.Forms.ToolStripButton()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.cmsSrEditing = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmAddRequirement = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmAddPart = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmInsertRequirement = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmInsertPart = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmRemove = New System.Windows.Forms.ToolStripMenuItem()
        Me.cultureManager = New Infralution.Localization.CultureManager(Me.components)
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.dgvVerifications, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip.SuspendLayout()
        Me.cmsSrEditing.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        resources.ApplyResources(Me.SplitContainer1, "SplitContainer1")
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnKeyAsk)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txt_STD_Name)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtLockStatus)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnDelVerification)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnAddVerification)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnAddKey)
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgvVerifications)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txt_STD_UID)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnUnlock)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnLock)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtHsNormTitle)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtHsNormEso)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtNsNormID)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.trvHsNormSR)
        '
        'btnKeyAsk
        '
        resources.ApplyResources(Me.btnKeyAsk, "btnKeyAsk")
        Me.btnKeyAsk.Image = Global.ZalviTo.My.Resources.Resources.key_ask
        Me.btnKeyAsk.Name = "btnKeyAsk"
        Me.btnKeyAsk.UseVisualStyleBackColor = True
        '
        'txt_STD_Name
        '
        resources.ApplyResources(Me.txt_STD_Name, "txt_STD_Name")
        Me.txt_STD_Name.BackColor = System.Drawing.SystemColors.Info
        Me.txt_STD_Name.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txt_STD_Name.Name = "txt_STD_Name"
        '
        'txtLockStatus
        '
        resources.ApplyResources(Me.txtLockStatus, "txtLockStatus")
        Me.txtLockStatus.BackColor = System.Drawing.SystemColors.Info
        Me.txtLockStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtLockStatus.Name = "txtLockStatus"
        '
        'btnDelVerification
        '
        resources.ApplyResources(Me.btnDelVerification, "btnDelVerification")
        Me.btnDelVerification.Image = Global.ZalviTo.My.Resources.Resources.pericolo_elimina
        Me.btnDelVerification.Name = "btnDelVerification"
        Me.btnDelVerification.UseVisualStyleBackColor = True
        '
        'btnAddVerification
        '
        resources.ApplyResources(Me.btnAddVerification, "btnAddVerification")
        Me.btnAddVerification.Image = Global.ZalviTo.My.Resources.Resources.pericolo_nuovo
        Me.btnAddVerification.Name = "btnAddVerification"
        Me.btnAddVerification.UseVisualStyleBackColor = True
        '
        'btnAddKey
        '
        resources.ApplyResources(Me.btnAddKey, "btnAddKey")
        Me.btnAddKey.Image = Global.ZalviTo.My.Resources.Resources.key_add
        Me.btnAddKey.Name = "btnAddKey"
        Me.btnAddKey.UseVisualStyleBackColor = True
        '
        'dgvVerifications
        '
        Me.dgvVerifications.AllowUserToAddRows = False
        Me.dgvVerifications.AllowUserToDeleteRows = False
        Me.dgvVerifications.AllowUserToResizeColumns = False
        Me.dgvVerifications.AllowUserToResizeRows = False
        resources.ApplyResources(Me.dgvVerifications, "dgvVerifications")
        Me.dgvVerifications.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvVerifications.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.HsChkVerificationUID, Me.HsChkVerificationTitle, Me.HsChkVerificationDescription})
        Me.dgvVerifications.Name = "dgvVerifications"
        Me.dgvVerifications.ReadOnly = True
        Me.dgvVerifications.RowHeadersVisible = False
        Me.dgvVerifications.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'HsChkVerificationUID
        '
        Me.HsChkVerificationUID.DataPropertyName = "HSCK_UID"
        resources.ApplyResources(Me.HsChkVerificationUID, "HsChkVerificationUID")
        Me.HsChkVerificationUID.Name = "HsChkVerificationUID"
        Me.HsChkVerificationUID.ReadOnly = True
        '
        'HsChkVerificationTitle
        '
        Me.HsChkVerificationTitle.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.HsChkVerificationTitle.DataPropertyName = "HSCK_Title"
        resources.ApplyResources(Me.HsChkVerificationTitle, "HsChkVerificationTitle")
        Me.HsChkVerificationTitle.Name = "HsChkVerificationTitle"
        Me.HsChkVerificationTitle.ReadOnly = True
        '
        'HsChkVerificationDescription
        '
        Me.HsChkVerificationDescription.DataPropertyName = "HSCK_Description"
        resources.ApplyResources(Me.HsChkVerificationDescription, "HsChkVerificationDescription")
        Me.HsChkVerificationDescription.Name = "HsChkVerificationDescription"
        Me.HsChkVerificationDescription.ReadOnly = True
        '
        'txt_STD_UID
        '
        resources.ApplyResources(Me.txt_STD_UID, "txt_STD_UID")
        Me.txt_STD_UID.BackColor = System.Drawing.SystemColors.Info
        Me.txt_STD_UID.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txt_STD_UID.Name = "txt_STD_UID"
        '
        'btnUnlock
        '
        resources.ApplyResources(Me.btnUnlock, "btnUnlock")
        Me.btnUnlock.Image = Global.ZalviTo.My.Resources.Resources.unlock_icon
        Me.btnUnlock.Name = "btnUnlock"
        Me.btnUnlock.UseVisualStyleBackColor = True
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'btnLock
        '
        resources.ApplyResources(Me.btnLock, "btnLock")
        Me.btnLock.Image = Global.ZalviTo.My.Resources.Resources.lock_icon
        Me.btnLock.Name = "btnLock"
        Me.btnLock.UseVisualStyleBackColor = True
        '
        'txtHsNormTitle
        '
        resources.ApplyResources(Me.txtHsNormTitle, "txtHsNormTitle")
        Me.txtHsNormTitle.BackColor = System.Drawing.SystemColors.Info
        Me.txtHsNormTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtHsNormTitle.Name = "txtHsNormTitle"
        '
        'txtHsNormEso
        '
        Me.txtHsNormEso.BackColor = System.Drawing.SystemColors.Info
        Me.txtHsNormEso.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.txtHsNormEso, "txtHsNormEso")
        Me.txtHsNormEso.Name = "txtHsNormEso"
        '
        'txtNsNormID
        '
        resources.ApplyResources(Me.txtNsNormID, "txtNsNormID")
        Me.txtNsNormID.BackColor = System.Drawing.SystemColors.Info
        Me.txtNsNormID.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtNsNormID.Name = "txtNsNormID"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.BackColor = System.Drawing.SystemColors.Info
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label4.Name = "Label4"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'trvHsNormSR
        '
        resources.ApplyResources(Me.trvHsNormSR, "trvHsNormSR")
        Me.trvHsNormSR.Name = "trvHsNormSR"
        Me.trvHsNormSR.ShowNodeToolTips = True
        '
        'ToolStrip
        '
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbNew, Me.tsbOpen, Me.tsbSave, Me.tsbCopyParts})
        resources.ApplyResources(Me.ToolStrip, "ToolStrip")
        Me.ToolStrip.Name = "ToolStrip"
        '
        'tsbNew
        '
        Me.tsbNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbNew.Image = Global.ZalviTo.My.Resources.Resources.btn_newdoc
        resources.ApplyResources(Me.tsbNew, "tsbNew")
        Me.tsbNew.Name = "tsbNew"
        '
        'tsbOpen
        '
        Me.tsbOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbOpen.Image = Global.ZalviTo.My.Resources.Resources.btn_open
        resources.ApplyResources(Me.tsbOpen, "tsbOpen")
        Me.tsbOpen.Name = "tsbOpen"
        '
        'tsbSave
        '
        Me.tsbSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSave.Image = Global.ZalviTo.My.Resources.Resources.btn_save
        resources.ApplyResources(Me.tsbSave, "tsbSave")
        Me.tsbSave.Name = "tsbSave"
        '
        'tsbCopyParts
        '
        Me.tsbCopyParts.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbCopyParts.Image = Global.ZalviTo.My.Resources.Resources.btn_mergeVm3_doc
        resources.ApplyResources(Me.tsbCopyParts, "tsbCopyParts")
        Me.tsbCopyParts.Name = "tsbCopyParts"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "vm3n"
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        resources.ApplyResources(Me.OpenFileDialog1, "OpenFileDialog1")
        Me.OpenFileDialog1.RestoreDirectory = True
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "vm3n"
        resources.ApplyResources(Me.SaveFileDialog1, "SaveFileDialog1")
        '
        'cmsSrEditing
        '
        Me.cmsSrEditing.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmEdit, Me.ToolStripMenuItem2, Me.tsmAddRequirement, Me.tsmAddPart, Me.ToolStripMenuItem3, Me.tsmInsertRequirement, Me.tsmInsertPart, Me.ToolStripMenuItem1, Me.tsmRemove})
        Me.cmsSrEditing.Name = "cmsSrEditing"
        Me.cmsSrEditing.ShowImageMargin = False
        resources.ApplyResources(Me.cmsSrEditing, "cmsSrEditing")
        '
        'tsmEdit
        '
        Me.tsmEdit.Name = "tsmEdit"
        resources.ApplyResources(Me.tsmEdit, "tsmEdit")
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        resources.ApplyResources(Me.ToolStripMenuItem2, "ToolStripMenuItem2")
        '
        'tsmAddRequirement
        '
        Me.tsmAddRequirement.Name = "tsmAddRequirement"
        resources.ApplyResources(Me.tsmAddRequirement, "tsmAddRequirement")
        '
        'tsmAddPart
        '
        Me.tsmAddPart.Name = "tsmAddPart"
        resources.ApplyResources(Me.tsmAddPart, "tsmAddPart")
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        resources.ApplyResources(Me.ToolStripMenuItem3, "ToolStripMenuItem3")
        '
        'tsmInsertRequirement
        '
        Me.tsmInsertRequirement.Name = "tsmInsertRequirement"
        resources.ApplyResources(Me.tsmInsertRequirement, "tsmInsertRequirement")
        '
        'tsmInsertPart
        '
        Me.tsmInsertPart.Name = "tsmInsertPart"
        resources.ApplyResources(Me.tsmInsertPart, "tsmInsertPart")
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        '
        'tsmRemove
        '
        Me.tsmRemove.Name = "tsmRemove"
        resources.ApplyResources(Me.tsmRemove, "tsmRemove")
        '
        'cultureManager
        '
        Me.cultureManager.ManagedControl = Me
        '
        'HsNormsEditor
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.ToolStrip)
        Me.Name = "HsNormsEditor"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.dgvVerifications, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.cmsSrEditing.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip As Windows.Forms.ToolStrip
    Friend WithEvents tsbNew As Windows.Forms.ToolStripButton
    Friend WithEvents tsbOpen As Windows.Forms.ToolStripButton
    Friend WithEvents tsbSave As Windows.Forms.ToolStripButton
    Friend WithEvents SplitContainer1 As Windows.Forms.SplitContainer
    Friend WithEvents Label1 As Windows.Forms.Label
    Friend WithEvents txtHsNormEso As Windows.Forms.Label
    Friend WithEvents txtNsNormID As Windows.Forms.Label
    Friend WithEvents txt_STD_UID As Windows.Forms.Label
    Friend WithEvents Label2 As Windows.Forms.Label
    Friend WithEvents txtHsNormTitle As Windows.Forms.Label
    Friend WithEvents btnDelVerification As Windows.Forms.Button
    Friend WithEvents btnAddVerification As Windows.Forms.Button
    Friend WithEvents dgvVerifications As Windows.Forms.DataGridView
    Friend WithEvents Label3 As Windows.Forms.Label
    Friend WithEvents trvHsNormSR As Windows.Forms.TreeView
    Friend WithEvents Label4 As Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As Windows.Forms.SaveFileDialog
    Friend WithEvents txt_STD_Name As Windows.Forms.Label
    Friend WithEvents btnLock As Windows.Forms.Button
    Friend WithEvents btnAddKey As Windows.Forms.Button
    Friend WithEvents btnUnlock As Windows.Forms.Button
    Friend WithEvents btnKeyAsk As Windows.Forms.Button
    Friend WithEvents txtLockStatus As Windows.Forms.Label
    Friend WithEvents cultureManager As Infralution.Localization.CultureManager
    Friend WithEvents HsChkVerificationUID As DataGridViewTextBoxColumn
    Friend WithEvents HsChkVerificationTitle As DataGridViewTextBoxColumn
    Friend WithEvents HsChkVerificationDescription As DataGridViewTextBoxColumn
    Friend WithEvents tsbCopyParts As Windows.Forms.ToolStripButton
    Friend WithEvents cmsSrEditing As Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmAddPart As Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmAddRequirement As Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmInsertRequirement As Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmRemove As Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmEdit As Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmInsertPart As Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As Windows.Forms.ToolStripSeparator
End Class
