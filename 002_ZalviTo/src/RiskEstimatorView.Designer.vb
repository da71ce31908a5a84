<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class RiskEstimatorView
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RiskEstimatorView))
        Me.cmbSaverity = New System.Windows.Forms.ComboBox()
        Me.SaverityOfHarmBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.cmbExposure = New System.Windows.Forms.ComboBox()
        Me.ExposureOfPersonBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.cmbOccurence = New System.Windows.Forms.ComboBox()
        Me.OccuranceOdHazardousEventBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.cmbAvoidability = New System.Windows.Forms.ComboBox()
        Me.PossibilityOfAvoidHarmBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.labSaverity = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.labExposure = New System.Windows.Forms.Label()
        Me.labAvoidability = New System.Windows.Forms.Label()
        Me.labOccurency = New System.Windows.Forms.Label()
        Me.txtRiskEstimationDescription = New System.Windows.Forms.Label()
        Me.txtRiskEstimationValue = New System.Windows.Forms.Label()
        Me.DocumentModel = New ZalviTo.Lib.DocumentModel()
        CType(Me.SaverityOfHarmBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExposureOfPersonBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OccuranceOdHazardousEventBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PossibilityOfAvoidHarmBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentModel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbSaverity
        '
        resources.ApplyResources(Me.cmbSaverity, "cmbSaverity")
        Me.cmbSaverity.DataSource = Me.SaverityOfHarmBindingSource
        Me.cmbSaverity.DisplayMember = "SH_Description"
        Me.cmbSaverity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSaverity.FormattingEnabled = True
        Me.cmbSaverity.Name = "cmbSaverity"
        Me.cmbSaverity.Tag = ""
        Me.cmbSaverity.ValueMember = "SH_Id"
        '
        'SaverityOfHarmBindingSource
        '
        Me.SaverityOfHarmBindingSource.DataMember = "SaverityOfHarm"
        '
        'cmbExposure
        '
        resources.ApplyResources(Me.cmbExposure, "cmbExposure")
        Me.cmbExposure.DataSource = Me.ExposureOfPersonBindingSource
        Me.cmbExposure.DisplayMember = "XP_Description"
        Me.cmbExposure.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbExposure.FormattingEnabled = True
        Me.cmbExposure.Name = "cmbExposure"
        Me.cmbExposure.Tag = "Frequenza di esposizione"
        Me.cmbExposure.ValueMember = "XP_Id"
        '
        'ExposureOfPersonBindingSource
        '
        Me.ExposureOfPersonBindingSource.DataMember = "ExposureOfPerson"
        '
        'cmbOccurence
        '
        resources.ApplyResources(Me.cmbOccurence, "cmbOccurence")
        Me.cmbOccurence.DataSource = Me.OccuranceOdHazardousEventBindingSource
        Me.cmbOccurence.DisplayMember = "OH_Description"
        Me.cmbOccurence.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOccurence.FormattingEnabled = True
        Me.cmbOccurence.Name = "cmbOccurence"
        Me.cmbOccurence.Tag = "Probabilità che si verifichi l'evento"
        Me.cmbOccurence.ValueMember = "OH_Id"
        '
        'OccuranceOdHazardousEventBindingSource
        '
        Me.OccuranceOdHazardousEventBindingSource.DataMember = "OccuranceOdHazardousEvent"
        '
        'cmbAvoidability
        '
        resources.ApplyResources(Me.cmbAvoidability, "cmbAvoidability")
        Me.cmbAvoidability.DataSource = Me.PossibilityOfAvoidHarmBindingSource
        Me.cmbAvoidability.DisplayMember = "AH_Description"
        Me.cmbAvoidability.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAvoidability.FormattingEnabled = True
        Me.cmbAvoidability.Name = "cmbAvoidability"
        Me.cmbAvoidability.Tag = "Possibilità di evitare il danno"
        Me.cmbAvoidability.ValueMember = "AH_Id"
        '
        'PossibilityOfAvoidHarmBindingSource
        '
        Me.PossibilityOfAvoidHarmBindingSource.DataMember = "PossibilityOfAvoidHarm"
        '
        'labSaverity
        '
        resources.ApplyResources(Me.labSaverity, "labSaverity")
        Me.labSaverity.Name = "labSaverity"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        '
        'labExposure
        '
        resources.ApplyResources(Me.labExposure, "labExposure")
        Me.labExposure.Name = "labExposure"
        '
        'labAvoidability
        '
        resources.ApplyResources(Me.labAvoidability, "labAvoidability")
        Me.labAvoidability.Name = "labAvoidability"
        '
        'labOccurency
        '
        resources.ApplyResources(Me.labOccurency, "labOccurency")
        Me.labOccurency.Name = "labOccurency"
        '
        'txtRiskEstimationDescription
        '
        resources.ApplyResources(Me.txtRiskEstimationDescription, "txtRiskEstimationDescription")
        Me.txtRiskEstimationDescription.BackColor = System.Drawing.Color.Gainsboro
        Me.txtRiskEstimationDescription.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtRiskEstimationDescription.Name = "txtRiskEstimationDescription"
        '
        'txtRiskEstimationValue
        '
        Me.txtRiskEstimationValue.BackColor = System.Drawing.Color.Gainsboro
        Me.txtRiskEstimationValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.txtRiskEstimationValue, "txtRiskEstimationValue")
        Me.txtRiskEstimationValue.Name = "txtRiskEstimationValue"
        '
        'DocumentModel
        '
        Me.DocumentModel.DataSetName = "DocumentModel"
        Me.DocumentModel.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DocumentModel.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'RiskEstimatorView
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.Controls.Add(Me.txtRiskEstimationValue)
        Me.Controls.Add(Me.txtRiskEstimationDescription)
        Me.Controls.Add(Me.cmbSaverity)
        Me.Controls.Add(Me.cmbExposure)
        Me.Controls.Add(Me.labOccurency)
        Me.Controls.Add(Me.cmbOccurence)
        Me.Controls.Add(Me.labAvoidability)
        Me.Controls.Add(Me.cmbAvoidability)
        Me.Controls.Add(Me.labExposure)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.labSaverity)
        Me.MaximumSize = New System.Drawing.Size(157, 113)
        Me.MinimumSize = New System.Drawing.Size(157, 113)
        Me.Name = "RiskEstimatorView"
        resources.ApplyResources(Me, "$this")
        CType(Me.SaverityOfHarmBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExposureOfPersonBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OccuranceOdHazardousEventBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PossibilityOfAvoidHarmBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentModel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbSaverity As Windows.Forms.ComboBox
    Friend WithEvents cmbExposure As Windows.Forms.ComboBox
    Friend WithEvents cmbOccurence As Windows.Forms.ComboBox
    Friend WithEvents cmbAvoidability As Windows.Forms.ComboBox
    Friend WithEvents labSaverity As Windows.Forms.Label
    Friend WithEvents Label19 As Windows.Forms.Label
    Friend WithEvents labExposure As Windows.Forms.Label
    Friend WithEvents labAvoidability As Windows.Forms.Label
    Friend WithEvents labOccurency As Windows.Forms.Label
    Friend WithEvents SaverityOfHarmBindingSource As Windows.Forms.BindingSource
    Friend WithEvents ExposureOfPersonBindingSource As Windows.Forms.BindingSource
    Friend WithEvents OccuranceOdHazardousEventBindingSource As Windows.Forms.BindingSource
    Friend WithEvents PossibilityOfAvoidHarmBindingSource As Windows.Forms.BindingSource
    Friend WithEvents txtRiskEstimationDescription As Windows.Forms.Label
    Friend WithEvents txtRiskEstimationValue As Windows.Forms.Label
    Friend WithEvents DocumentModel As ZalviTo.Lib.DocumentModel
End Class
