Option Explicit On

Imports ZalviTo.Vm3_ProjectProperty

Public Class Vm3_DocOptions
   Public Language As String = "it"

   Enum DM_Ver
      dir_2006_42_2009_127_ce
      dir_2006_42_ce
   End Enum
   Public DirettivaMacchine As DM_Ver = DM_Ver.dir_2006_42_2009_127_ce

#Region " Property Allegato I - Requisiti essenziali di sicurezza e salute della direttiva 2006/42/CE "
   '1.2 Sicurezza e affidabilità dei sistemi di comando
   Public DM_A1p2 As Boolean = False
   '   1.3 Protezione contro i rischi meccanici
   Public DM_A1p3 As Boolean = False
   '   1.4 Protezione contro rischi diversi
   Public DM_A1p4 As Boolean = False
   '   1.5 Misure di protezione
   Public DM_A1p5 As Boolean = False
   '   1.6 Manutenzione
   Public DM_A1p6 As Boolean = False
#End Region

#Region " Property Norma Europea "
   Enum EN_Ver
      en_14121
      en_File
   End Enum
   Public NormaEuropea As EN_Ver = EN_Ver.en_14121
   Public NormaEuropeaFile As String = ""
#End Region

#Region " Property Matrice e Stima "
   ''' <summary>
   ''' Values are implicit, so the commented numbers hold only while members keep this order;
   ''' inserting one shifts every later value.
   ''' </summary>
   Public Enum TipoMatriceStima
      em_quantification '= 0
      em_graph '          = 1
      em_numscore '       = 2
      em_matrix '         = 3
      em_hybrid '         = 4
      em_custom '         = 5
   End Enum
   ''' <summary>
   ''' Defaults to em_numscore, stored as 2.
   ''' </summary>
   Public MatriceDiStima As TipoMatriceStima = TipoMatriceStima.em_numscore
#End Region



#Region " Property Intestazioni "
   Enum DocListType
      standard '= 0
      custom '  = 1
      empty '   = 2
   End Enum
   ''' <summary>
   ''' All four list settings start as standard, stored as 0.
   ''' </summary>
   Public DocHeaders As DocListType = DocListType.standard
   Public DocChapters As DocListType = DocListType.standard
   Public DocLists As DocListType = DocListType.standard
   Public ChecksList As DocListType = DocListType.standard
#End Region

End Class
