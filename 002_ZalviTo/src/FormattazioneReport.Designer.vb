<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormattazioneReport
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormattazioneReport))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.tbxRL_Title = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ckbRL_FooterShowPages = New System.Windows.Forms.CheckBox()
        Me.tbxRL_FooterText = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbRL_HeaderAlign = New System.Windows.Forms.ComboBox()
        Me.ckbRL_HeaderBold = New System.Windows.Forms.CheckBox()
        Me.tbxRL_HeaderText = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.tbxA1_Title = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ckbA1_FooterShowPages = New System.Windows.Forms.CheckBox()
        Me.tbxA1_FooterText = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbA1_HeaderAlign = New System.Windows.Forms.ComboBox()
        Me.ckbA1_HeaderBold = New System.Windows.Forms.CheckBox()
        Me.tbxA1_HeaderText = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.tbxS1_Title = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.ckbS1_FooterShowPages = New System.Windows.Forms.CheckBox()
        Me.tbxS1_FooterText = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbS1_HeaderAlign = New System.Windows.Forms.ComboBox()
        Me.ckbS1_HeaderBold = New System.Windows.Forms.CheckBox()
        Me.tbxS1_HeaderText = New System.Windows.Forms.TextBox()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.tbxA1b_Title = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.ckbA1b_FooterShowPages = New System.Windows.Forms.CheckBox()
        Me.tbxA1b_FooterText = New System.Windows.Forms.TextBox()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cmbA1b_HeaderAlign = New System.Windows.Forms.ComboBox()
        Me.ckbA1b_HeaderBold = New System.Windows.Forms.CheckBox()
        Me.tbxA1b_HeaderText = New System.Windows.Forms.TextBox()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.GroupBox28 = New System.Windows.Forms.GroupBox()
        Me.tbxS1b_Title = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.GroupBox29 = New System.Windows.Forms.GroupBox()
        Me.ckbS1b_FooterShowPages = New System.Windows.Forms.CheckBox()
        Me.tbxS1b_FooterText = New System.Windows.Forms.TextBox()
        Me.GroupBox30 = New System.Windows.Forms.GroupBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cmbS1b_HeaderAlign = New System.Windows.Forms.ComboBox()
        Me.ckbS1b_HeaderBold = New System.Windows.Forms.CheckBox()
        Me.tbxS1b_HeaderText = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.tbxA2_Title = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.ckbA2_FooterShowPages = New System.Windows.Forms.CheckBox()
        Me.tbxA2_FooterText = New System.Windows.Forms.TextBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbA2_HeaderAlign = New System.Windows.Forms.ComboBox()
        Me.ckbA2_HeaderBold = New System.Windows.Forms.CheckBox()
        Me.tbxA2_HeaderText = New System.Windows.Forms.TextBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.tbxA3_Title = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.ckbA3_FooterShowPages = New System.Windows.Forms.CheckBox()
        Me.tbxA3_FooterText = New System.Windows.Forms.TextBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbA3_HeaderAlign = New System.Windows.Forms.ComboBox()
        Me.ckbA3_HeaderBold = New System.Windows.Forms.CheckBox()
        Me.tbxA3_HeaderText = New System.Windows.Forms.TextBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.tbxA4_Title = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.ckbA4_FooterShowPages = New System.Windows.Forms.CheckBox()
        Me.tbxA4_FooterText = New System.Windows.Forms.TextBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbA4_HeaderAlign = New System.Windows.Forms.ComboBox()
        Me.ckbA4_HeaderBold = New System.Windows.Forms.CheckBox()
        Me.tbxA4_HeaderText = New System.Windows.Forms.TextBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.tbxA5_Title = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.ckbA5_FooterShowPages = New System.Windows.Forms.CheckBox()
        Me.tbxA5_FooterText = New System.Windows.Forms.TextBox()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbA5_HeaderAlign = New System.Windows.Forms.ComboBox()
        Me.ckbA5_HeaderBold = New System.Windows.Forms.CheckBox()
        Me.tbxA5_HeaderText = New System.Windows.Forms.TextBox()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.tbxA6_Title = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.ckbA6_FooterShowPages = New System.Windows.Forms.CheckBox()
        Me.tbxA6_FooterText = New System.Windows.Forms.TextBox()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbA6_HeaderAlign = New System.Windows.Forms.ComboBox()
        Me.ckbA6_HeaderBold = New System.Windows.Forms.CheckBox()
        Me.tbxA6_HeaderText = New System.Windows.Forms.TextBox()
        Me.cultureManager = New Infralution.Localization.CultureManager(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'OK_Button
        '
        resources.ApplyResources(Me.OK_Button, "OK_Button")
        Me.OK_Button.Name = "OK_Button"
        '
        'Cancel_Button
        '
        resources.ApplyResources(Me.Cancel_Button, "Cancel_Button")
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Name = "Cancel_Button"
        '
        'TabControl1
        '
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox17)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        resources.ApplyResources(Me.GroupBox17, "GroupBox17")
        Me.GroupBox17.Controls.Add(Me.tbxRL_Title)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.TabStop = False
        '
        'tbxRL_Title
        '
        Me.tbxRL_Title.AcceptsReturn = True
        resources.ApplyResources(Me.tbxRL_Title, "tbxRL_Title")
        Me.tbxRL_Title.Name = "tbxRL_Title"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.BackColor = System.Drawing.SystemColors.Info
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Name = "Label9"
        '
        'GroupBox2
        '
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Controls.Add(Me.ckbRL_FooterShowPages)
        Me.GroupBox2.Controls.Add(Me.tbxRL_FooterText)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'ckbRL_FooterShowPages
        '
        resources.ApplyResources(Me.ckbRL_FooterShowPages, "ckbRL_FooterShowPages")
        Me.ckbRL_FooterShowPages.Name = "ckbRL_FooterShowPages"
        Me.ckbRL_FooterShowPages.UseVisualStyleBackColor = True
        '
        'tbxRL_FooterText
        '
        Me.tbxRL_FooterText.AcceptsReturn = True
        resources.ApplyResources(Me.tbxRL_FooterText, "tbxRL_FooterText")
        Me.tbxRL_FooterText.Name = "tbxRL_FooterText"
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cmbRL_HeaderAlign)
        Me.GroupBox1.Controls.Add(Me.ckbRL_HeaderBold)
        Me.GroupBox1.Controls.Add(Me.tbxRL_HeaderText)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'cmbRL_HeaderAlign
        '
        Me.cmbRL_HeaderAlign.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRL_HeaderAlign.FormattingEnabled = True
        resources.ApplyResources(Me.cmbRL_HeaderAlign, "cmbRL_HeaderAlign")
        Me.cmbRL_HeaderAlign.Name = "cmbRL_HeaderAlign"
        '
        'ckbRL_HeaderBold
        '
        resources.ApplyResources(Me.ckbRL_HeaderBold, "ckbRL_HeaderBold")
        Me.ckbRL_HeaderBold.Name = "ckbRL_HeaderBold"
        Me.ckbRL_HeaderBold.UseVisualStyleBackColor = True
        '
        'tbxRL_HeaderText
        '
        Me.tbxRL_HeaderText.AcceptsReturn = True
        resources.ApplyResources(Me.tbxRL_HeaderText, "tbxRL_HeaderText")
        Me.tbxRL_HeaderText.Name = "tbxRL_HeaderText"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox18)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox18
        '
        resources.ApplyResources(Me.GroupBox18, "GroupBox18")
        Me.GroupBox18.Controls.Add(Me.tbxA1_Title)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.TabStop = False
        '
        'tbxA1_Title
        '
        Me.tbxA1_Title.AcceptsReturn = True
        resources.ApplyResources(Me.tbxA1_Title, "tbxA1_Title")
        Me.tbxA1_Title.Name = "tbxA1_Title"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.BackColor = System.Drawing.SystemColors.Info
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Name = "Label10"
        '
        'GroupBox3
        '
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Controls.Add(Me.ckbA1_FooterShowPages)
        Me.GroupBox3.Controls.Add(Me.tbxA1_FooterText)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'ckbA1_FooterShowPages
        '
        resources.ApplyResources(Me.ckbA1_FooterShowPages, "ckbA1_FooterShowPages")
        Me.ckbA1_FooterShowPages.Name = "ckbA1_FooterShowPages"
        Me.ckbA1_FooterShowPages.UseVisualStyleBackColor = True
        '
        'tbxA1_FooterText
        '
        Me.tbxA1_FooterText.AcceptsReturn = True
        resources.ApplyResources(Me.tbxA1_FooterText, "tbxA1_FooterText")
        Me.tbxA1_FooterText.Name = "tbxA1_FooterText"
        '
        'GroupBox4
        '
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.cmbA1_HeaderAlign)
        Me.GroupBox4.Controls.Add(Me.ckbA1_HeaderBold)
        Me.GroupBox4.Controls.Add(Me.tbxA1_HeaderText)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'cmbA1_HeaderAlign
        '
        Me.cmbA1_HeaderAlign.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbA1_HeaderAlign.FormattingEnabled = True
        resources.ApplyResources(Me.cmbA1_HeaderAlign, "cmbA1_HeaderAlign")
        Me.cmbA1_HeaderAlign.Name = "cmbA1_HeaderAlign"
        '
        'ckbA1_HeaderBold
        '
        resources.ApplyResources(Me.ckbA1_HeaderBold, "ckbA1_HeaderBold")
        Me.ckbA1_HeaderBold.Name = "ckbA1_HeaderBold"
        Me.ckbA1_HeaderBold.UseVisualStyleBackColor = True
        '
        'tbxA1_HeaderText
        '
        Me.tbxA1_HeaderText.AcceptsReturn = True
        resources.ApplyResources(Me.tbxA1_HeaderText, "tbxA1_HeaderText")
        Me.tbxA1_HeaderText.Name = "tbxA1_HeaderText"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox19)
        Me.TabPage3.Controls.Add(Me.Label11)
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
        resources.ApplyResources(Me.GroupBox19, "GroupBox19")
        Me.GroupBox19.Controls.Add(Me.tbxS1_Title)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.TabStop = False
        '
        'tbxS1_Title
        '
        Me.tbxS1_Title.AcceptsReturn = True
        resources.ApplyResources(Me.tbxS1_Title, "tbxS1_Title")
        Me.tbxS1_Title.Name = "tbxS1_Title"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.BackColor = System.Drawing.SystemColors.Info
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Name = "Label11"
        '
        'GroupBox5
        '
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Controls.Add(Me.ckbS1_FooterShowPages)
        Me.GroupBox5.Controls.Add(Me.tbxS1_FooterText)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'ckbS1_FooterShowPages
        '
        resources.ApplyResources(Me.ckbS1_FooterShowPages, "ckbS1_FooterShowPages")
        Me.ckbS1_FooterShowPages.Name = "ckbS1_FooterShowPages"
        Me.ckbS1_FooterShowPages.UseVisualStyleBackColor = True
        '
        'tbxS1_FooterText
        '
        Me.tbxS1_FooterText.AcceptsReturn = True
        resources.ApplyResources(Me.tbxS1_FooterText, "tbxS1_FooterText")
        Me.tbxS1_FooterText.Name = "tbxS1_FooterText"
        '
        'GroupBox6
        '
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.Controls.Add(Me.Label3)
        Me.GroupBox6.Controls.Add(Me.cmbS1_HeaderAlign)
        Me.GroupBox6.Controls.Add(Me.ckbS1_HeaderBold)
        Me.GroupBox6.Controls.Add(Me.tbxS1_HeaderText)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'cmbS1_HeaderAlign
        '
        Me.cmbS1_HeaderAlign.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbS1_HeaderAlign.FormattingEnabled = True
        resources.ApplyResources(Me.cmbS1_HeaderAlign, "cmbS1_HeaderAlign")
        Me.cmbS1_HeaderAlign.Name = "cmbS1_HeaderAlign"
        '
        'ckbS1_HeaderBold
        '
        resources.ApplyResources(Me.ckbS1_HeaderBold, "ckbS1_HeaderBold")
        Me.ckbS1_HeaderBold.Name = "ckbS1_HeaderBold"
        Me.ckbS1_HeaderBold.UseVisualStyleBackColor = True
        '
        'tbxS1_HeaderText
        '
        Me.tbxS1_HeaderText.AcceptsReturn = True
        resources.ApplyResources(Me.tbxS1_HeaderText, "tbxS1_HeaderText")
        Me.tbxS1_HeaderText.Name = "tbxS1_HeaderText"
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.GroupBox25)
        Me.TabPage9.Controls.Add(Me.Label17)
        Me.TabPage9.Controls.Add(Me.GroupBox26)
        Me.TabPage9.Controls.Add(Me.GroupBox27)
        resources.ApplyResources(Me.TabPage9, "TabPage9")
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'GroupBox25
        '
        resources.ApplyResources(Me.GroupBox25, "GroupBox25")
        Me.GroupBox25.Controls.Add(Me.tbxA1b_Title)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.TabStop = False
        '
        'tbxA1b_Title
        '
        Me.tbxA1b_Title.AcceptsReturn = True
        resources.ApplyResources(Me.tbxA1b_Title, "tbxA1b_Title")
        Me.tbxA1b_Title.Name = "tbxA1b_Title"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.BackColor = System.Drawing.SystemColors.Info
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Name = "Label17"
        '
        'GroupBox26
        '
        resources.ApplyResources(Me.GroupBox26, "GroupBox26")
        Me.GroupBox26.Controls.Add(Me.ckbA1b_FooterShowPages)
        Me.GroupBox26.Controls.Add(Me.tbxA1b_FooterText)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.TabStop = False
        '
        'ckbA1b_FooterShowPages
        '
        resources.ApplyResources(Me.ckbA1b_FooterShowPages, "ckbA1b_FooterShowPages")
        Me.ckbA1b_FooterShowPages.Name = "ckbA1b_FooterShowPages"
        Me.ckbA1b_FooterShowPages.UseVisualStyleBackColor = True
        '
        'tbxA1b_FooterText
        '
        Me.tbxA1b_FooterText.AcceptsReturn = True
        resources.ApplyResources(Me.tbxA1b_FooterText, "tbxA1b_FooterText")
        Me.tbxA1b_FooterText.Name = "tbxA1b_FooterText"
        '
        'GroupBox27
        '
        resources.ApplyResources(Me.GroupBox27, "GroupBox27")
        Me.GroupBox27.Controls.Add(Me.Label18)
        Me.GroupBox27.Controls.Add(Me.cmbA1b_HeaderAlign)
        Me.GroupBox27.Controls.Add(Me.ckbA1b_HeaderBold)
        Me.GroupBox27.Controls.Add(Me.tbxA1b_HeaderText)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.TabStop = False
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'cmbA1b_HeaderAlign
        '
        Me.cmbA1b_HeaderAlign.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbA1b_HeaderAlign.FormattingEnabled = True
        resources.ApplyResources(Me.cmbA1b_HeaderAlign, "cmbA1b_HeaderAlign")
        Me.cmbA1b_HeaderAlign.Name = "cmbA1b_HeaderAlign"
        '
        'ckbA1b_HeaderBold
        '
        resources.ApplyResources(Me.ckbA1b_HeaderBold, "ckbA1b_HeaderBold")
        Me.ckbA1b_HeaderBold.Name = "ckbA1b_HeaderBold"
        Me.ckbA1b_HeaderBold.UseVisualStyleBackColor = True
        '
        'tbxA1b_HeaderText
        '
        Me.tbxA1b_HeaderText.AcceptsReturn = True
        resources.ApplyResources(Me.tbxA1b_HeaderText, "tbxA1b_HeaderText")
        Me.tbxA1b_HeaderText.Name = "tbxA1b_HeaderText"
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.GroupBox28)
        Me.TabPage10.Controls.Add(Me.Label19)
        Me.TabPage10.Controls.Add(Me.GroupBox29)
        Me.TabPage10.Controls.Add(Me.GroupBox30)
        resources.ApplyResources(Me.TabPage10, "TabPage10")
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'GroupBox28
        '
        resources.ApplyResources(Me.GroupBox28, "GroupBox28")
        Me.GroupBox28.Controls.Add(Me.tbxS1b_Title)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.TabStop = False
        '
        'tbxS1b_Title
        '
        Me.tbxS1b_Title.AcceptsReturn = True
        resources.ApplyResources(Me.tbxS1b_Title, "tbxS1b_Title")
        Me.tbxS1b_Title.Name = "tbxS1b_Title"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.BackColor = System.Drawing.SystemColors.Info
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Name = "Label19"
        '
        'GroupBox29
        '
        resources.ApplyResources(Me.GroupBox29, "GroupBox29")
        Me.GroupBox29.Controls.Add(Me.ckbS1b_FooterShowPages)
        Me.GroupBox29.Controls.Add(Me.tbxS1b_FooterText)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.TabStop = False
        '
        'ckbS1b_FooterShowPages
        '
        resources.ApplyResources(Me.ckbS1b_FooterShowPages, "ckbS1b_FooterShowPages")
        Me.ckbS1b_FooterShowPages.Name = "ckbS1b_FooterShowPages"
        Me.ckbS1b_FooterShowPages.UseVisualStyleBackColor = True
        '
        'tbxS1b_FooterText
        '
        Me.tbxS1b_FooterText.AcceptsReturn = True
        resources.ApplyResources(Me.tbxS1b_FooterText, "tbxS1b_FooterText")
        Me.tbxS1b_FooterText.Name = "tbxS1b_FooterText"
        '
        'GroupBox30
        '
        resources.ApplyResources(Me.GroupBox30, "GroupBox30")
        Me.GroupBox30.Controls.Add(Me.Label20)
        Me.GroupBox30.Controls.Add(Me.cmbS1b_HeaderAlign)
        Me.GroupBox30.Controls.Add(Me.ckbS1b_HeaderBold)
        Me.GroupBox30.Controls.Add(Me.tbxS1b_HeaderText)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.TabStop = False
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        '
        'cmbS1b_HeaderAlign
        '
        Me.cmbS1b_HeaderAlign.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbS1b_HeaderAlign.FormattingEnabled = True
        resources.ApplyResources(Me.cmbS1b_HeaderAlign, "cmbS1b_HeaderAlign")
        Me.cmbS1b_HeaderAlign.Name = "cmbS1b_HeaderAlign"
        '
        'ckbS1b_HeaderBold
        '
        resources.ApplyResources(Me.ckbS1b_HeaderBold, "ckbS1b_HeaderBold")
        Me.ckbS1b_HeaderBold.Name = "ckbS1b_HeaderBold"
        Me.ckbS1b_HeaderBold.UseVisualStyleBackColor = True
        '
        'tbxS1b_HeaderText
        '
        Me.tbxS1b_HeaderText.AcceptsReturn = True
        resources.ApplyResources(Me.tbxS1b_HeaderText, "tbxS1b_HeaderText")
        Me.tbxS1b_HeaderText.Name = "tbxS1b_HeaderText"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox20)
        Me.TabPage4.Controls.Add(Me.Label12)
        Me.TabPage4.Controls.Add(Me.GroupBox7)
        Me.TabPage4.Controls.Add(Me.GroupBox8)
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox20
        '
        resources.ApplyResources(Me.GroupBox20, "GroupBox20")
        Me.GroupBox20.Controls.Add(Me.tbxA2_Title)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.TabStop = False
        '
        'tbxA2_Title
        '
        Me.tbxA2_Title.AcceptsReturn = True
        resources.ApplyResources(Me.tbxA2_Title, "tbxA2_Title")
        Me.tbxA2_Title.Name = "tbxA2_Title"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.BackColor = System.Drawing.SystemColors.Info
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Name = "Label12"
        '
        'GroupBox7
        '
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        Me.GroupBox7.Controls.Add(Me.ckbA2_FooterShowPages)
        Me.GroupBox7.Controls.Add(Me.tbxA2_FooterText)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabStop = False
        '
        'ckbA2_FooterShowPages
        '
        resources.ApplyResources(Me.ckbA2_FooterShowPages, "ckbA2_FooterShowPages")
        Me.ckbA2_FooterShowPages.Name = "ckbA2_FooterShowPages"
        Me.ckbA2_FooterShowPages.UseVisualStyleBackColor = True
        '
        'tbxA2_FooterText
        '
        Me.tbxA2_FooterText.AcceptsReturn = True
        resources.ApplyResources(Me.tbxA2_FooterText, "tbxA2_FooterText")
        Me.tbxA2_FooterText.Name = "tbxA2_FooterText"
        '
        'GroupBox8
        '
        resources.ApplyResources(Me.GroupBox8, "GroupBox8")
        Me.GroupBox8.Controls.Add(Me.Label4)
        Me.GroupBox8.Controls.Add(Me.cmbA2_HeaderAlign)
        Me.GroupBox8.Controls.Add(Me.ckbA2_HeaderBold)
        Me.GroupBox8.Controls.Add(Me.tbxA2_HeaderText)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.TabStop = False
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'cmbA2_HeaderAlign
        '
        Me.cmbA2_HeaderAlign.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbA2_HeaderAlign.FormattingEnabled = True
        resources.ApplyResources(Me.cmbA2_HeaderAlign, "cmbA2_HeaderAlign")
        Me.cmbA2_HeaderAlign.Name = "cmbA2_HeaderAlign"
        '
        'ckbA2_HeaderBold
        '
        resources.ApplyResources(Me.ckbA2_HeaderBold, "ckbA2_HeaderBold")
        Me.ckbA2_HeaderBold.Name = "ckbA2_HeaderBold"
        Me.ckbA2_HeaderBold.UseVisualStyleBackColor = True
        '
        'tbxA2_HeaderText
        '
        Me.tbxA2_HeaderText.AcceptsReturn = True
        resources.ApplyResources(Me.tbxA2_HeaderText, "tbxA2_HeaderText")
        Me.tbxA2_HeaderText.Name = "tbxA2_HeaderText"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox21)
        Me.TabPage5.Controls.Add(Me.Label13)
        Me.TabPage5.Controls.Add(Me.GroupBox9)
        Me.TabPage5.Controls.Add(Me.GroupBox10)
        resources.ApplyResources(Me.TabPage5, "TabPage5")
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox21
        '
        resources.ApplyResources(Me.GroupBox21, "GroupBox21")
        Me.GroupBox21.Controls.Add(Me.tbxA3_Title)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.TabStop = False
        '
        'tbxA3_Title
        '
        Me.tbxA3_Title.AcceptsReturn = True
        resources.ApplyResources(Me.tbxA3_Title, "tbxA3_Title")
        Me.tbxA3_Title.Name = "tbxA3_Title"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.BackColor = System.Drawing.SystemColors.Info
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Name = "Label13"
        '
        'GroupBox9
        '
        resources.ApplyResources(Me.GroupBox9, "GroupBox9")
        Me.GroupBox9.Controls.Add(Me.ckbA3_FooterShowPages)
        Me.GroupBox9.Controls.Add(Me.tbxA3_FooterText)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.TabStop = False
        '
        'ckbA3_FooterShowPages
        '
        resources.ApplyResources(Me.ckbA3_FooterShowPages, "ckbA3_FooterShowPages")
        Me.ckbA3_FooterShowPages.Name = "ckbA3_FooterShowPages"
        Me.ckbA3_FooterShowPages.UseVisualStyleBackColor = True
        '
        'tbxA3_FooterText
        '
        Me.tbxA3_FooterText.AcceptsReturn = True
        resources.ApplyResources(Me.tbxA3_FooterText, "tbxA3_FooterText")
        Me.tbxA3_FooterText.Name = "tbxA3_FooterText"
        '
        'GroupBox10
        '
        resources.ApplyResources(Me.GroupBox10, "GroupBox10")
        Me.GroupBox10.Controls.Add(Me.Label5)
        Me.GroupBox10.Controls.Add(Me.cmbA3_HeaderAlign)
        Me.GroupBox10.Controls.Add(Me.ckbA3_HeaderBold)
        Me.GroupBox10.Controls.Add(Me.tbxA3_HeaderText)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.TabStop = False
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'cmbA3_HeaderAlign
        '
        Me.cmbA3_HeaderAlign.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbA3_HeaderAlign.FormattingEnabled = True
        resources.ApplyResources(Me.cmbA3_HeaderAlign, "cmbA3_HeaderAlign")
        Me.cmbA3_HeaderAlign.Name = "cmbA3_HeaderAlign"
        '
        'ckbA3_HeaderBold
        '
        resources.ApplyResources(Me.ckbA3_HeaderBold, "ckbA3_HeaderBold")
        Me.ckbA3_HeaderBold.Name = "ckbA3_HeaderBold"
        Me.ckbA3_HeaderBold.UseVisualStyleBackColor = True
        '
        'tbxA3_HeaderText
        '
        Me.tbxA3_HeaderText.AcceptsReturn = True
        resources.ApplyResources(Me.tbxA3_HeaderText, "tbxA3_HeaderText")
        Me.tbxA3_HeaderText.Name = "tbxA3_HeaderText"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.GroupBox22)
        Me.TabPage6.Controls.Add(Me.Label14)
        Me.TabPage6.Controls.Add(Me.GroupBox11)
        Me.TabPage6.Controls.Add(Me.GroupBox12)
        resources.ApplyResources(Me.TabPage6, "TabPage6")
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'GroupBox22
        '
        resources.ApplyResources(Me.GroupBox22, "GroupBox22")
        Me.GroupBox22.Controls.Add(Me.tbxA4_Title)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.TabStop = False
        '
        'tbxA4_Title
        '
        Me.tbxA4_Title.AcceptsReturn = True
        resources.ApplyResources(Me.tbxA4_Title, "tbxA4_Title")
        Me.tbxA4_Title.Name = "tbxA4_Title"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.BackColor = System.Drawing.SystemColors.Info
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Name = "Label14"
        '
        'GroupBox11
        '
        resources.ApplyResources(Me.GroupBox11, "GroupBox11")
        Me.GroupBox11.Controls.Add(Me.ckbA4_FooterShowPages)
        Me.GroupBox11.Controls.Add(Me.tbxA4_FooterText)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.TabStop = False
        '
        'ckbA4_FooterShowPages
        '
        resources.ApplyResources(Me.ckbA4_FooterShowPages, "ckbA4_FooterShowPages")
        Me.ckbA4_FooterShowPages.Name = "ckbA4_FooterShowPages"
        Me.ckbA4_FooterShowPages.UseVisualStyleBackColor = True
        '
        'tbxA4_FooterText
        '
        Me.tbxA4_FooterText.AcceptsReturn = True
        resources.ApplyResources(Me.tbxA4_FooterText, "tbxA4_FooterText")
        Me.tbxA4_FooterText.Name = "tbxA4_FooterText"
        '
        'GroupBox12
        '
        resources.ApplyResources(Me.GroupBox12, "GroupBox12")
        Me.GroupBox12.Controls.Add(Me.Label6)
        Me.GroupBox12.Controls.Add(Me.cmbA4_HeaderAlign)
        Me.GroupBox12.Controls.Add(Me.ckbA4_HeaderBold)
        Me.GroupBox12.Controls.Add(Me.tbxA4_HeaderText)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.TabStop = False
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'cmbA4_HeaderAlign
        '
        Me.cmbA4_HeaderAlign.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbA4_HeaderAlign.FormattingEnabled = True
        resources.ApplyResources(Me.cmbA4_HeaderAlign, "cmbA4_HeaderAlign")
        Me.cmbA4_HeaderAlign.Name = "cmbA4_HeaderAlign"
        '
        'ckbA4_HeaderBold
        '
        resources.ApplyResources(Me.ckbA4_HeaderBold, "ckbA4_HeaderBold")
        Me.ckbA4_HeaderBold.Name = "ckbA4_HeaderBold"
        Me.ckbA4_HeaderBold.UseVisualStyleBackColor = True
        '
        'tbxA4_HeaderText
        '
        Me.tbxA4_HeaderText.AcceptsReturn = True
        resources.ApplyResources(Me.tbxA4_HeaderText, "tbxA4_HeaderText")
        Me.tbxA4_HeaderText.Name = "tbxA4_HeaderText"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.GroupBox23)
        Me.TabPage7.Controls.Add(Me.Label15)
        Me.TabPage7.Controls.Add(Me.GroupBox13)
        Me.TabPage7.Controls.Add(Me.GroupBox14)
        resources.ApplyResources(Me.TabPage7, "TabPage7")
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'GroupBox23
        '
        resources.ApplyResources(Me.GroupBox23, "GroupBox23")
        Me.GroupBox23.Controls.Add(Me.tbxA5_Title)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.TabStop = False
        '
        'tbxA5_Title
        '
        Me.tbxA5_Title.AcceptsReturn = True
        resources.ApplyResources(Me.tbxA5_Title, "tbxA5_Title")
        Me.tbxA5_Title.Name = "tbxA5_Title"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.BackColor = System.Drawing.SystemColors.Info
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Name = "Label15"
        '
        'GroupBox13
        '
        resources.ApplyResources(Me.GroupBox13, "GroupBox13")
        Me.GroupBox13.Controls.Add(Me.ckbA5_FooterShowPages)
        Me.GroupBox13.Controls.Add(Me.tbxA5_FooterText)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.TabStop = False
        '
        'ckbA5_FooterShowPages
        '
        resources.ApplyResources(Me.ckbA5_FooterShowPages, "ckbA5_FooterShowPages")
        Me.ckbA5_FooterShowPages.Name = "ckbA5_FooterShowPages"
        Me.ckbA5_FooterShowPages.UseVisualStyleBackColor = True
        '
        'tbxA5_FooterText
        '
        Me.tbxA5_FooterText.AcceptsReturn = True
        resources.ApplyResources(Me.tbxA5_FooterText, "tbxA5_FooterText")
        Me.tbxA5_FooterText.Name = "tbxA5_FooterText"
        '
        'GroupBox14
        '
        resources.ApplyResources(Me.GroupBox14, "GroupBox14")
        Me.GroupBox14.Controls.Add(Me.Label7)
        Me.GroupBox14.Controls.Add(Me.cmbA5_HeaderAlign)
        Me.GroupBox14.Controls.Add(Me.ckbA5_HeaderBold)
        Me.GroupBox14.Controls.Add(Me.tbxA5_HeaderText)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.TabStop = False
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'cmbA5_HeaderAlign
        '
        Me.cmbA5_HeaderAlign.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbA5_HeaderAlign.FormattingEnabled = True
        resources.ApplyResources(Me.cmbA5_HeaderAlign, "cmbA5_HeaderAlign")
        Me.cmbA5_HeaderAlign.Name = "cmbA5_HeaderAlign"
        '
        'ckbA5_HeaderBold
        '
        resources.ApplyResources(Me.ckbA5_HeaderBold, "ckbA5_HeaderBold")
        Me.ckbA5_HeaderBold.Name = "ckbA5_HeaderBold"
        Me.ckbA5_HeaderBold.UseVisualStyleBackColor = True
        '
        'tbxA5_HeaderText
        '
        Me.tbxA5_HeaderText.AcceptsReturn = True
        resources.ApplyResources(Me.tbxA5_HeaderText, "tbxA5_HeaderText")
        Me.tbxA5_HeaderText.Name = "tbxA5_HeaderText"
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.GroupBox24)
        Me.TabPage8.Controls.Add(Me.Label16)
        Me.TabPage8.Controls.Add(Me.GroupBox15)
        Me.TabPage8.Controls.Add(Me.GroupBox16)
        resources.ApplyResources(Me.TabPage8, "TabPage8")
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'GroupBox24
        '
        resources.ApplyResources(Me.GroupBox24, "GroupBox24")
        Me.GroupBox24.Controls.Add(Me.tbxA6_Title)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.TabStop = False
        '
        'tbxA6_Title
        '
        Me.tbxA6_Title.AcceptsReturn = True
        resources.ApplyResources(Me.tbxA6_Title, "tbxA6_Title")
        Me.tbxA6_Title.Name = "tbxA6_Title"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.BackColor = System.Drawing.SystemColors.Info
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Name = "Label16"
        '
        'GroupBox15
        '
        resources.ApplyResources(Me.GroupBox15, "GroupBox15")
        Me.GroupBox15.Controls.Add(Me.ckbA6_FooterShowPages)
        Me.GroupBox15.Controls.Add(Me.tbxA6_FooterText)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.TabStop = False
        '
        'ckbA6_FooterShowPages
        '
        resources.ApplyResources(Me.ckbA6_FooterShowPages, "ckbA6_FooterShowPages")
        Me.ckbA6_FooterShowPages.Name = "ckbA6_FooterShowPages"
        Me.ckbA6_FooterShowPages.UseVisualStyleBackColor = True
        '
        'tbxA6_FooterText
        '
        Me.tbxA6_FooterText.AcceptsReturn = True
        resources.ApplyResources(Me.tbxA6_FooterText, "tbxA6_FooterText")
        Me.tbxA6_FooterText.Name = "tbxA6_FooterText"
        '
        'GroupBox16
        '
        resources.ApplyResources(Me.GroupBox16, "GroupBox16")
        Me.GroupBox16.Controls.Add(Me.Label8)
        Me.GroupBox16.Controls.Add(Me.cmbA6_HeaderAlign)
        Me.GroupBox16.Controls.Add(Me.ckbA6_HeaderBold)
        Me.GroupBox16.Controls.Add(Me.tbxA6_HeaderText)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.TabStop = False
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'cmbA6_HeaderAlign
        '
        Me.cmbA6_HeaderAlign.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbA6_HeaderAlign.FormattingEnabled = True
        resources.ApplyResources(Me.cmbA6_HeaderAlign, "cmbA6_HeaderAlign")
        Me.cmbA6_HeaderAlign.Name = "cmbA6_HeaderAlign"
        '
        'ckbA6_HeaderBold
        '
        resources.ApplyResources(Me.ckbA6_HeaderBold, "ckbA6_HeaderBold")
        Me.ckbA6_HeaderBold.Name = "ckbA6_HeaderBold"
        Me.ckbA6_HeaderBold.UseVisualStyleBackColor = True
        '
        'tbxA6_HeaderText
        '
        Me.tbxA6_HeaderText.AcceptsReturn = True
        resources.ApplyResources(Me.tbxA6_HeaderText, "tbxA6_HeaderText")
        Me.tbxA6_HeaderText.Name = "tbxA6_HeaderText"
        '
        'cultureManager
        '
        Me.cultureManager.ManagedControl = Me
        '
        'FormattazioneReport
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormattazioneReport"
        Me.ShowInTaskbar = False
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents tbxRL_HeaderText As TextBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents tbxRL_FooterText As TextBox
    Friend WithEvents ckbRL_FooterShowPages As CheckBox
    Friend WithEvents cmbRL_HeaderAlign As ComboBox
    Friend WithEvents ckbRL_HeaderBold As CheckBox
    Friend WithEvents Label1 As Label
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents ckbA1_FooterShowPages As CheckBox
    Friend WithEvents tbxA1_FooterText As TextBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Label2 As Label
    Friend WithEvents cmbA1_HeaderAlign As ComboBox
    Friend WithEvents ckbA1_HeaderBold As CheckBox
    Friend WithEvents tbxA1_HeaderText As TextBox
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents ckbS1_FooterShowPages As CheckBox
    Friend WithEvents tbxS1_FooterText As TextBox
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents Label3 As Label
    Friend WithEvents cmbS1_HeaderAlign As ComboBox
    Friend WithEvents ckbS1_HeaderBold As CheckBox
    Friend WithEvents tbxS1_HeaderText As TextBox
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents ckbA2_FooterShowPages As CheckBox
    Friend WithEvents tbxA2_FooterText As TextBox
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents Label4 As Label
    Friend WithEvents cmbA2_HeaderAlign As ComboBox
    Friend WithEvents ckbA2_HeaderBold As CheckBox
    Friend WithEvents tbxA2_HeaderText As TextBox
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents GroupBox9 As GroupBox
    Friend WithEvents ckbA3_FooterShowPages As CheckBox
    Friend WithEvents tbxA3_FooterText As TextBox
    Friend WithEvents GroupBox10 As GroupBox
    Friend WithEvents Label5 As Label
    Friend WithEvents cmbA3_HeaderAlign As ComboBox
    Friend WithEvents ckbA3_HeaderBold As CheckBox
    Friend WithEvents tbxA3_HeaderText As TextBox
    Friend WithEvents TabPage6 As TabPage
    Friend WithEvents GroupBox11 As GroupBox
    Friend WithEvents ckbA4_FooterShowPages As CheckBox
    Friend WithEvents tbxA4_FooterText As TextBox
    Friend WithEvents GroupBox12 As GroupBox
    Friend WithEvents Label6 As Label
    Friend WithEvents cmbA4_HeaderAlign As ComboBox
    Friend WithEvents ckbA4_HeaderBold As CheckBox
    Friend WithEvents tbxA4_HeaderText As TextBox
    Friend WithEvents TabPage7 As TabPage
    Friend WithEvents GroupBox13 As GroupBox
    Friend WithEvents ckbA5_FooterShowPages As CheckBox
    Friend WithEvents tbxA5_FooterText As TextBox
    Friend WithEvents GroupBox14 As GroupBox
    Friend WithEvents Label7 As Label
    Friend WithEvents cmbA5_HeaderAlign As ComboBox
    Friend WithEvents ckbA5_HeaderBold As CheckBox
    Friend WithEvents tbxA5_HeaderText As TextBox
    Friend WithEvents TabPage8 As TabPage
    Friend WithEvents GroupBox15 As GroupBox
    Friend WithEvents ckbA6_FooterShowPages As CheckBox
    Friend WithEvents tbxA6_FooterText As TextBox
    Friend WithEvents GroupBox16 As GroupBox
    Friend WithEvents Label8 As Label
    Friend WithEvents cmbA6_HeaderAlign As ComboBox
    Friend WithEvents ckbA6_HeaderBold As CheckBox
    Friend WithEvents tbxA6_HeaderText As TextBox
    Friend WithEvents cultureManager As Infralution.Localization.CultureManager
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents GroupBox17 As GroupBox
    Friend WithEvents tbxRL_Title As TextBox
    Friend WithEvents GroupBox18 As GroupBox
    Friend WithEvents tbxA1_Title As TextBox
    Friend WithEvents GroupBox19 As GroupBox
    Friend WithEvents tbxS1_Title As TextBox
    Friend WithEvents GroupBox20 As GroupBox
    Friend WithEvents tbxA2_Title As TextBox
    Friend WithEvents GroupBox21 As GroupBox
    Friend WithEvents tbxA3_Title As TextBox
    Friend WithEvents GroupBox22 As GroupBox
    Friend WithEvents tbxA4_Title As TextBox
    Friend WithEvents GroupBox23 As GroupBox
    Friend WithEvents tbxA5_Title As TextBox
    Friend WithEvents GroupBox24 As GroupBox
    Friend WithEvents tbxA6_Title As TextBox
    Friend WithEvents TabPage9 As TabPage
    Friend WithEvents GroupBox25 As GroupBox
    Friend WithEvents tbxA1b_Title As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents GroupBox26 As GroupBox
    Friend WithEvents ckbA1b_FooterShowPages As CheckBox
    Friend WithEvents tbxA1b_FooterText As TextBox
    Friend WithEvents GroupBox27 As GroupBox
    Friend WithEvents Label18 As Label
    Friend WithEvents cmbA1b_HeaderAlign As ComboBox
    Friend WithEvents ckbA1b_HeaderBold As CheckBox
    Friend WithEvents tbxA1b_HeaderText As TextBox
    Friend WithEvents TabPage10 As TabPage
    Friend WithEvents GroupBox28 As GroupBox
    Friend WithEvents tbxS1b_Title As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents GroupBox29 As GroupBox
    Friend WithEvents ckbS1b_FooterShowPages As CheckBox
    Friend WithEvents tbxS1b_FooterText As TextBox
    Friend WithEvents GroupBox30 As GroupBox
    Friend WithEvents Label20 As Label
    Friend WithEvents cmbS1b_HeaderAlign As ComboBox
    Friend WithEvents ckbS1b_HeaderBold As CheckBox
    Friend WithEvents tbxS1b_HeaderText As TextBox
End Class
