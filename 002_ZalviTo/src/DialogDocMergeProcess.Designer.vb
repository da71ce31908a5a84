<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogDocMergeProcess
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogDocMergeProcess))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnMerge = New System.Windows.Forms.Button()
        Me.ckbHazards = New System.Windows.Forms.CheckBox()
        Me.ckbDesignMeasures = New System.Windows.Forms.CheckBox()
        Me.ckbComplementaryProtectiveMeasures = New System.Windows.Forms.CheckBox()
        Me.ckbSP = New System.Windows.Forms.CheckBox()
        Me.ckbHZ_PPE_Links = New System.Windows.Forms.CheckBox()
        Me.ckbRR = New System.Windows.Forms.CheckBox()
        Me.CultureManager1 = New Infralution.Localization.CultureManager(Me.components)
        Me.ckbRRS_HZ_link = New System.Windows.Forms.CheckBox()
        Me.ckbCPM_HZ_link = New System.Windows.Forms.CheckBox()
        Me.ckbRRS_HSSR_link = New System.Windows.Forms.CheckBox()
        Me.ckbRRS_HS_link = New System.Windows.Forms.CheckBox()
        Me.ckbCPM_HS_link = New System.Windows.Forms.CheckBox()
        Me.ckbCPM_HSSR_link = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtHzMer = New System.Windows.Forms.Label()
        Me.txtHzImp = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtHzCur = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtDmCur = New System.Windows.Forms.Label()
        Me.txtDmImp = New System.Windows.Forms.Label()
        Me.txtDmMer = New System.Windows.Forms.Label()
        Me.txtCmCur = New System.Windows.Forms.Label()
        Me.txtCmImp = New System.Windows.Forms.Label()
        Me.txtCmMer = New System.Windows.Forms.Label()
        Me.panMessages = New System.Windows.Forms.Panel()
        Me.imgWarningMessage = New System.Windows.Forms.PictureBox()
        Me.txtWarningMessage = New System.Windows.Forms.Label()
        Me.groupOptions = New System.Windows.Forms.GroupBox()
        Me.groupStatistics = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCurFileName = New System.Windows.Forms.Label()
        Me.txtImpFileName = New System.Windows.Forms.Label()
        Me.ckbAllRrmAsNew = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.panMessages.SuspendLayout()
        CType(Me.imgWarningMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupOptions.SuspendLayout()
        Me.groupStatistics.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.btnClose, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnMerge, 0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'btnClose
        '
        resources.ApplyResources(Me.btnClose, "btnClose")
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Name = "btnClose"
        '
        'btnMerge
        '
        resources.ApplyResources(Me.btnMerge, "btnMerge")
        Me.btnMerge.Name = "btnMerge"
        '
        'ckbHazards
        '
        resources.ApplyResources(Me.ckbHazards, "ckbHazards")
        Me.ckbHazards.Name = "ckbHazards"
        Me.ckbHazards.UseVisualStyleBackColor = True
        '
        'ckbDesignMeasures
        '
        resources.ApplyResources(Me.ckbDesignMeasures, "ckbDesignMeasures")
        Me.ckbDesignMeasures.Name = "ckbDesignMeasures"
        Me.ckbDesignMeasures.UseVisualStyleBackColor = True
        '
        'ckbComplementaryProtectiveMeasures
        '
        resources.ApplyResources(Me.ckbComplementaryProtectiveMeasures, "ckbComplementaryProtectiveMeasures")
        Me.ckbComplementaryProtectiveMeasures.Name = "ckbComplementaryProtectiveMeasures"
        Me.ckbComplementaryProtectiveMeasures.UseVisualStyleBackColor = True
        '
        'ckbSP
        '
        resources.ApplyResources(Me.ckbSP, "ckbSP")
        Me.ckbSP.Name = "ckbSP"
        Me.ckbSP.UseVisualStyleBackColor = True
        '
        'ckbHZ_PPE_Links
        '
        resources.ApplyResources(Me.ckbHZ_PPE_Links, "ckbHZ_PPE_Links")
        Me.ckbHZ_PPE_Links.Name = "ckbHZ_PPE_Links"
        Me.ckbHZ_PPE_Links.UseVisualStyleBackColor = True
        '
        'ckbRR
        '
        resources.ApplyResources(Me.ckbRR, "ckbRR")
        Me.ckbRR.Name = "ckbRR"
        Me.ckbRR.UseVisualStyleBackColor = True
        '
        'CultureManager1
        '
        Me.CultureManager1.ManagedControl = Me
        '
        'ckbRRS_HZ_link
        '
        resources.ApplyResources(Me.ckbRRS_HZ_link, "ckbRRS_HZ_link")
        Me.ckbRRS_HZ_link.Name = "ckbRRS_HZ_link"
        Me.ckbRRS_HZ_link.UseVisualStyleBackColor = True
        '
        'ckbCPM_HZ_link
        '
        resources.ApplyResources(Me.ckbCPM_HZ_link, "ckbCPM_HZ_link")
        Me.ckbCPM_HZ_link.Name = "ckbCPM_HZ_link"
        Me.ckbCPM_HZ_link.UseVisualStyleBackColor = True
        '
        'ckbRRS_HSSR_link
        '
        resources.ApplyResources(Me.ckbRRS_HSSR_link, "ckbRRS_HSSR_link")
        Me.ckbRRS_HSSR_link.Name = "ckbRRS_HSSR_link"
        Me.ckbRRS_HSSR_link.UseVisualStyleBackColor = True
        '
        'ckbRRS_HS_link
        '
        resources.ApplyResources(Me.ckbRRS_HS_link, "ckbRRS_HS_link")
        Me.ckbRRS_HS_link.Name = "ckbRRS_HS_link"
        Me.ckbRRS_HS_link.UseVisualStyleBackColor = True
        '
        'ckbCPM_HS_link
        '
        resources.ApplyResources(Me.ckbCPM_HS_link, "ckbCPM_HS_link")
        Me.ckbCPM_HS_link.Name = "ckbCPM_HS_link"
        Me.ckbCPM_HS_link.UseVisualStyleBackColor = True
        '
        'ckbCPM_HSSR_link
        '
        resources.ApplyResources(Me.ckbCPM_HSSR_link, "ckbCPM_HSSR_link")
        Me.ckbCPM_HSSR_link.Name = "ckbCPM_HSSR_link"
        Me.ckbCPM_HSSR_link.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.Controls.Add(Me.txtHzMer, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.txtHzImp, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label5, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label3, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label6, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.txtHzCur, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label9, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label10, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.txtDmCur, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.txtDmImp, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.txtDmMer, 3, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.txtCmCur, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.txtCmImp, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.txtCmMer, 3, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        '
        'txtHzMer
        '
        resources.ApplyResources(Me.txtHzMer, "txtHzMer")
        Me.txtHzMer.Name = "txtHzMer"
        '
        'txtHzImp
        '
        resources.ApplyResources(Me.txtHzImp, "txtHzImp")
        Me.txtHzImp.Name = "txtHzImp"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'txtHzCur
        '
        resources.ApplyResources(Me.txtHzCur, "txtHzCur")
        Me.txtHzCur.Name = "txtHzCur"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'txtDmCur
        '
        resources.ApplyResources(Me.txtDmCur, "txtDmCur")
        Me.txtDmCur.Name = "txtDmCur"
        '
        'txtDmImp
        '
        resources.ApplyResources(Me.txtDmImp, "txtDmImp")
        Me.txtDmImp.Name = "txtDmImp"
        '
        'txtDmMer
        '
        resources.ApplyResources(Me.txtDmMer, "txtDmMer")
        Me.txtDmMer.Name = "txtDmMer"
        '
        'txtCmCur
        '
        resources.ApplyResources(Me.txtCmCur, "txtCmCur")
        Me.txtCmCur.Name = "txtCmCur"
        '
        'txtCmImp
        '
        resources.ApplyResources(Me.txtCmImp, "txtCmImp")
        Me.txtCmImp.Name = "txtCmImp"
        '
        'txtCmMer
        '
        resources.ApplyResources(Me.txtCmMer, "txtCmMer")
        Me.txtCmMer.Name = "txtCmMer"
        '
        'panMessages
        '
        resources.ApplyResources(Me.panMessages, "panMessages")
        Me.panMessages.BackColor = System.Drawing.SystemColors.Info
        Me.panMessages.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panMessages.Controls.Add(Me.imgWarningMessage)
        Me.panMessages.Controls.Add(Me.txtWarningMessage)
        Me.panMessages.Name = "panMessages"
        '
        'imgWarningMessage
        '
        Me.imgWarningMessage.Image = My.Resources.Resources.NI_Grigio
        resources.ApplyResources(Me.imgWarningMessage, "imgWarningMessage")
        Me.imgWarningMessage.Name = "imgWarningMessage"
        Me.imgWarningMessage.TabStop = False
        '
        'txtWarningMessage
        '
        resources.ApplyResources(Me.txtWarningMessage, "txtWarningMessage")
        Me.txtWarningMessage.Name = "txtWarningMessage"
        '
        'groupOptions
        '
        resources.ApplyResources(Me.groupOptions, "groupOptions")
        Me.groupOptions.Controls.Add(Me.ckbAllRrmAsNew)
        Me.groupOptions.Controls.Add(Me.ckbHazards)
        Me.groupOptions.Controls.Add(Me.ckbDesignMeasures)
        Me.groupOptions.Controls.Add(Me.ckbComplementaryProtectiveMeasures)
        Me.groupOptions.Controls.Add(Me.ckbSP)
        Me.groupOptions.Controls.Add(Me.ckbHZ_PPE_Links)
        Me.groupOptions.Controls.Add(Me.ckbCPM_HS_link)
        Me.groupOptions.Controls.Add(Me.ckbRR)
        Me.groupOptions.Controls.Add(Me.ckbCPM_HSSR_link)
        Me.groupOptions.Controls.Add(Me.ckbRRS_HZ_link)
        Me.groupOptions.Controls.Add(Me.ckbRRS_HS_link)
        Me.groupOptions.Controls.Add(Me.ckbCPM_HZ_link)
        Me.groupOptions.Controls.Add(Me.ckbRRS_HSSR_link)
        Me.groupOptions.Name = "groupOptions"
        Me.groupOptions.TabStop = False
        '
        'groupStatistics
        '
        resources.ApplyResources(Me.groupStatistics, "groupStatistics")
        Me.groupStatistics.Controls.Add(Me.TableLayoutPanel2)
        Me.groupStatistics.Name = "groupStatistics"
        Me.groupStatistics.TabStop = False
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'txtCurFileName
        '
        resources.ApplyResources(Me.txtCurFileName, "txtCurFileName")
        Me.txtCurFileName.BackColor = System.Drawing.SystemColors.Info
        Me.txtCurFileName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtCurFileName.Name = "txtCurFileName"
        '
        'txtImpFileName
        '
        resources.ApplyResources(Me.txtImpFileName, "txtImpFileName")
        Me.txtImpFileName.BackColor = System.Drawing.SystemColors.Info
        Me.txtImpFileName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtImpFileName.Name = "txtImpFileName"
        '
        'ckbAllRrmAsNew
        '
        resources.ApplyResources(Me.ckbAllRrmAsNew, "ckbAllRrmAsNew")
        Me.ckbAllRrmAsNew.Name = "ckbAllRrmAsNew"
        Me.ckbAllRrmAsNew.UseVisualStyleBackColor = True
        '
        'DialogDocMergeProcess
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.Controls.Add(Me.txtImpFileName)
        Me.Controls.Add(Me.txtCurFileName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.groupStatistics)
        Me.Controls.Add(Me.groupOptions)
        Me.Controls.Add(Me.panMessages)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogDocMergeProcess"
        Me.ShowInTaskbar = False
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.panMessages.ResumeLayout(False)
        CType(Me.imgWarningMessage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupOptions.ResumeLayout(False)
        Me.groupOptions.PerformLayout()
        Me.groupStatistics.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents btnMerge As Button
    Friend WithEvents btnClose As Button
    Friend WithEvents ckbHazards As CheckBox
    Friend WithEvents ckbDesignMeasures As CheckBox
    Friend WithEvents ckbComplementaryProtectiveMeasures As CheckBox
    Friend WithEvents ckbSP As CheckBox
    Friend WithEvents ckbHZ_PPE_Links As CheckBox
    Friend WithEvents ckbRR As CheckBox
    Friend WithEvents CultureManager1 As Infralution.Localization.CultureManager
    Friend WithEvents ckbCPM_HZ_link As CheckBox
    Friend WithEvents ckbRRS_HZ_link As CheckBox
    Friend WithEvents ckbRRS_HS_link As CheckBox
    Friend WithEvents ckbRRS_HSSR_link As CheckBox
    Friend WithEvents ckbCPM_HS_link As CheckBox
    Friend WithEvents ckbCPM_HSSR_link As CheckBox
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents txtCmCur As Label
    Friend WithEvents txtCmImp As Label
    Friend WithEvents txtCmMer As Label
    Friend WithEvents txtDmCur As Label
    Friend WithEvents txtDmImp As Label
    Friend WithEvents txtDmMer As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents txtHzMer As Label
    Friend WithEvents txtHzImp As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents txtHzCur As Label
    Friend WithEvents panMessages As Panel
    Friend WithEvents imgWarningMessage As PictureBox
    Friend WithEvents txtWarningMessage As Label
    Friend WithEvents groupStatistics As GroupBox
    Friend WithEvents groupOptions As GroupBox
    Friend WithEvents txtImpFileName As Label
    Friend WithEvents txtCurFileName As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents ckbAllRrmAsNew As CheckBox

End Class
