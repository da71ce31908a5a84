''' <summary>
''' Walks the user through a fixed sequence of page controls that fill one shared Vm3_DocOptions for
''' a new document. OpenDialog creates the options with the given language and shows page 0.
''' ActivateSubPart swaps the displayed page and hands it the options, and the buttons pull each
''' page's edits back with GetOptions before moving. CurrentStep is the index every method shares,
''' with -1 meaning no page; finishing on the last page returns OK.
''' </summary>
Public Class NewDocumentWizzard

    Private Vm3DocOptions As Vm3_DocOptions

    Public ReadOnly Property DocOptions As Vm3_DocOptions
        Get
            Return Vm3DocOptions
        End Get
    End Property

    ''' <summary>
    ''' Parallel lists of the same page objects, one for placing them on the form and one for
    ''' exchanging options.
    ''' </summary>
    Private CSteps As List(Of UserControl)
    Private WSteps As List(Of IWizzardStep)
    Private CurrentStep As Integer

    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            LoadSteps()
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub


    Private Sub LoadSteps()
        CSteps = New List(Of UserControl)
        WSteps = New List(Of IWizzardStep)

        Dim st As UserControl
        st = New NewDocument_Step1
        CSteps.Add(st)
        ' The same object enters both lists, so each page type must implement IWizzardStep or this
        ' conversion throws.
        WSteps.Add(st)

        st = New NewDocument_Step2
        CSteps.Add(st)
        WSteps.Add(st)

        'set current step at -1, so that GoToFirstStep initializes the UI
        CurrentStep = -1
    End Sub

    Private Sub GoToFirstStep()
        If Not IsNothing(CSteps) AndAlso CSteps.Count > 0 Then
            ShowStep(0)
        Else
            ShowStep(-1)
        End If
    End Sub

    Private Sub ShowStep(ByVal stepIndex As Integer)
        If stepIndex >= 0 AndAlso stepIndex < CSteps.Count Then
            'show the step
            Me.ActivateSubPart(stepIndex)
        Else
            Me.ActivateSubPart(-1)
        End If

        UpdateButtons()
    End Sub

    Private Sub UpdateButtons()
        ' With two pages, Back is disabled on page 0 and the forward button reads END on page 1.
        btnIndietro.Enabled = (CurrentStep > 0)

        'ultimo step?
        If CurrentStep = (CSteps.Count - 1) Then
            btnAvanti.Text = MyDict.GetString("END")
        Else
            btnAvanti.Text = MyDict.GetString("NEXT")
        End If
    End Sub

    Public Function OpenDialog(lang As String) As DialogResult
        Dim res As DialogResult = Windows.Forms.DialogResult.Cancel
        Try
            'Crea un nuovo oggetto Documento !!!
            Vm3DocOptions = New Vm3_DocOptions()
            Vm3DocOptions.Language = lang
            Me.GoToFirstStep()

            'imposta le Options per il primo Step
            WSteps(CurrentStep).SetOptions(Vm3DocOptions)

            res = ShowDialog()
        Catch ex As Exception
            res = DialogResult.Abort
            BugsController.ShowNotification(ex)
        End Try
        Return res
    End Function


    Private Sub ActivateSubPart(ByVal StepIndex As Integer)
        ' A call with the index already shown is ignored, so the page is not re-added or
        ' re-initialized.
        If StepIndex <> CurrentStep Then
            Me.SuspendLayout()

            If CurrentStep >= 0 Then
                Me.Controls.Remove(CSteps(CurrentStep))
            End If

            CurrentStep = StepIndex
            If StepIndex >= 0 AndAlso StepIndex < CSteps.Count Then
                Me.Controls.Add(CSteps(CurrentStep))

                CSteps(CurrentStep).Location = New Point(0, 0)
                ' Fills the area above the footer and anchors all edges so the page resizes with
                ' the dialog.
                CSteps(CurrentStep).Size = New Size(Me.ClientSize.Width, Me.ClientSize.Height - Me.PanelFooter.Height)
                CSteps(CurrentStep).Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Bottom
                CSteps(CurrentStep).Text = ""

                'crea oggetti UI attorno all'oggetto dataObject corrente
                WSteps(CurrentStep).SetOptions(Vm3DocOptions)
            End If
            Me.ResumeLayout(False)
        End If

    End Sub

    Private Sub btnIndietro_Click(sender As Object, e As EventArgs) Handles btnIndietro.Click
        ' Edits go into the shared options before the page is removed, so they are not lost going
        ' back.
        WSteps(CurrentStep).GetOptions(Vm3DocOptions)
        ShowStep(CurrentStep - 1)
    End Sub

    Private Sub btnAvanti_Click(sender As Object, e As EventArgs) Handles btnAvanti.Click
        WSteps(CurrentStep).GetOptions(Vm3DocOptions)
        If CurrentStep = (CSteps.Count - 1) Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            ShowStep(CurrentStep + 1)
        End If
    End Sub

    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
