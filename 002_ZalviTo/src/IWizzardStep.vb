''' <summary>
''' Wizard page contract: NewDocumentWizzard calls SetOptions when a page is shown and GetOptions
''' before leaving it.
''' </summary>
Public Interface IWizzardStep
    Sub GetOptions(options As Vm3_DocOptions)
    Sub SetOptions(options As Vm3_DocOptions)
End Interface
