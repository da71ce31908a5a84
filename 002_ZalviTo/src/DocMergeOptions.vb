''' <summary>
''' Plain boolean flags, one per merge option, all False by default.
''' </summary>
Public Class DocMergeOptions
    Public ckbAllRrmAsNew, ckbHazards, ckbSP, ckbRR, ckbHZ_PPE_Links, ckbDesignMeasures, ckbRRS_HZ_link, ckbRRS_HSSR_link, ckbRRS_HS_link, ckbComplementaryProtectiveMeasures, ckbCPM_HZ_link, ckbCPM_HSSR_link, ckbCPM_HS_link As Boolean
End Class
