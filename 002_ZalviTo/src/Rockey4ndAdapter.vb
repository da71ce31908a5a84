''' <summary>
''' Wraps a Rockey4ND hardware-key controller for use by derived classes, since the constructor is
''' protected. CountKeys fills UIarrRy4ID and MaxRockey with the attached keys. CheckModule then
''' stores the key that passes a module check as CurrKeyId. The seed, random and seed-code methods
''' each open that key, send one command and close it again. So CountKeys must run first, and
''' CurrKeyId stays zero until a module check passes. Failures surface only through the
''' argument-less Rockey4ndError event, never as thrown exceptions.
''' </summary>
Friend Class Rockey4ndAdapter

#Region " Declarations "

    ' utilities variables and functions
    Public Class ErrorMessage

        Public Shared KeyOK As String = "Chiave Hardware: OK!"
        Public Shared KE000_ApplicationError As String = "Application: Errore KE000."
        Public Shared KE001_KeyNotPresent As String = "Chiave Hardware: Dispositivo non trovato."
        Public Shared KE002_ApplicationUseDeneied As String = "Chiave Hardware: Utilizzo dell'applicativo non consentito."
        Public Shared KE003_DllCorrupted As String = "Chiave Hardware: Errore KE003."
        Public Shared KE004_WrongSeedReturnValue As String = "Chiave Hardware: Errore K004."

    End Class

    ''' <summary>
    ''' Holds a seed and the four 16-bit values expected back from the key's seed command, and
    ''' CheckSeedArray compares them field by field.
    ''' </summary>
    Protected Class SeedArray

        Public ReadOnly Seed As UInt32
        Public ReadOnly Rv1 As UInt16
        Public ReadOnly Rv2 As UInt16
        Public ReadOnly Rv3 As UInt16
        Public ReadOnly Rv4 As UInt16

#Region " Costructors "

        Public Sub New(seed As UInt32,
                       rv1 As UInt16,
                       rv2 As UInt16,
                       rv3 As UInt16,
                       rv4 As UInt16)

            Me.Seed = seed
            Me.Rv1 = rv1
            Me.Rv2 = rv2
            Me.Rv3 = rv3
            Me.Rv4 = rv4

        End Sub

#End Region ' Costructors

    End Class

    Private Enum RY4TYPE As Integer
        TYPE_ROCKEY4 = 1
        TYPE_ROCKEY4Plus = 2
        TYPE_ROCKEYUSB = 3
        TYPE_ROCKEYUSBPlus = 4
        TYPE_ROCKEYNET = 5
        TYPE_ROCKEYUSBNET = 6
    End Enum

    ''' <summary>
    ''' Codes for the Rockey call, which the methods below pass as raw numbers: 1 = RY_FIND, 2 =
    ''' RY_FIND_NEXT, 3 = RY_OPEN, 4 = RY_CLOSE, 7 = RY_RANDOM, 8 = RY_SEED, 12 = RY_CHECK_MODULE.
    ''' </summary>
    Private Enum Ry4CMD As UShort
        RY_FIND = 1
        RY_FIND_NEXT = 2
        RY_OPEN = 3
        RY_CLOSE = 4
        RY_READ = 5
        RY_WRITE = 6
        RY_RANDOM = 7
        RY_SEED = 8
        RY_WRITE_USERID = 9
        RY_READ_USERID = 10
        RY_SET_MODULE = 11
        RY_CHECK_MODULE = 12
        RY_WRITE_ARITHMETIC = 13
        RY_CALCULATE1 = 14
        RY_CALCULATE2 = 15
        RY_CALCULATE3 = 16
        RY_DECREASE = 17
    End Enum

    ''' <summary>
    ''' Hex literals with the top bit set become negative Integer values, and the methods test
    ''' results only against the literal 0 (ERR_SUCCESS).
    ''' </summary>
    Private Enum Ry4Result As Integer
        ERR_SUCCESS = 0
        ERR_NO_PARALLEL_PORT = &H80300001
        ERR_NO_DRIVER = &H80300002
        ERR_NO_ROCKEY = &H80300003
        ERR_INVALID_PASSWORD = &H80300004
        ERR_INVALID_PASSWORD_OR_ID = &H80300005
        ERR_SETID = &H80300006
        ERR_INVALID_ADDR_OR_SIZE = &H80300007
        ERR_UNKNOWN_COMMAND = &H80300008
        ERR_NOTBELEVEL3 = &H80300009
        ERR_READ = &H8030000A
        ERR_WRITE = &H8030000B
        ERR_RANDOM = &H8030000C
        ERR_SEED = &H8030000D
        ERR_CALCULATE = &H8030000E
        ERR_NO_OPEN = &H8030000F
        ERR_OPEN_OVERFLOW = &H80300010
        ERR_NOMORE = &H80300011
        ERR_NEED_FIND = &H80300012
        ERR_DECREASE = &H80300013
        ERR_AR_BADCOMMAND = &H80300014
        ERR_AR_UNKNOWN_OPCODE = &H80300015
        ERR_AR_WRONGBEGIN = &H80300016
        ERR_AR_WRONG_END = &H80300017
        ERR_AR_VALUEOVERFLOW = &H80300018
        ERR_UNKNOWN = &H8030FFFF
        ERR_RECEIVE_NULL = &H80300100
        ERR_PRNPORT_BUSY = &H80300101
    End Enum

#End Region ' Declarations

#Region " Events "

    ''' <summary>
    ''' Carries no arguments, so a handler cannot tell which operation failed.
    ''' </summary>
    Public Event Rockey4ndError()

#End Region ' Events

#Region " Members "

    ' main key controller
    Private KeyController As New Rockey4NDClass.Rockey4ND

    ' declaration of parameters
    Private FuncID As UInt16, handle As UInt16
    ''' <summary>
    ''' Receives each found key's id from the find commands in CountKeys.
    ''' </summary>
    Private Lp1 As UInt32
    Private Lp2 As UInt32
    Protected Pwb1, Pwb2 As UInt16, Pwa1, Pwa2 As UInt16
    ''' <summary>
    ''' VB array bounds are inclusive, so this holds 1025 bytes, and every controller call shares
    ''' this one buffer.
    ''' </summary>
    Private CommandBuffer(1024) As Byte
    ''' <summary>
    ''' MaxRockey counts the valid leading entries of UIarrRy4ID, and both are filled by CountKeys.
    ''' </summary>
    Protected MaxRockey As Integer, UIarrRy4ID(32) As UInt32
    ''' <summary>
    ''' Key chosen by the last passing module check, and every open/close pair below uses it.
    ''' </summary>
    Private CurrKeyId As UInt32

#End Region ' Members

#Region " Costructor "

    Protected Sub New()
        ' nothing to-do
    End Sub

#End Region ' Costructor

#Region " Protected Methods "

    ''' <summary>
    ''' Sends RY_FIND, then RY_FIND_NEXT until a nonzero return, storing each id left in Lp1: two
    ''' keys give entries 0 and 1 and a result of 2. MaxRockey is reset first, so each call rebuilds
    ''' the list.
    ''' </summary>
    Protected Function CountKeys() As UInt16

        Try
            MaxRockey = 0

            Dim iRet As UShort = KeyController.Rockey(1, handle, Lp1, 0, Pwb1, Pwb2, Pwa1, Pwa2, CommandBuffer)

            While iRet = 0
                UIarrRy4ID(MaxRockey) = Lp1
                MaxRockey += 1

                iRet = KeyController.Rockey(2, handle, Lp1, 0, Pwb1, Pwb2, Pwa1, Pwa2, CommandBuffer)
            End While

        Catch ex As Exception

            ' An exception keeps the count of keys found so far, and if that is zero the event
            ' fires once more below.
            RaiseEvent Rockey4ndError()

        End Try

        If MaxRockey = 0 Then
            RaiseEvent Rockey4ndError()
        End If

        Return CType(MaxRockey, UInt16)

    End Function

    ''' <summary>
    ''' Same check as CheckModuleWithoutRaisingEvents, plus the event when no key passes.
    ''' </summary>
    Protected Function CheckModule(ModuleID As UInt16) As Boolean

        Dim res As Boolean = CheckModuleWithoutRaisingEvents(ModuleID)

        If Not res Then
            RaiseEvent Rockey4ndError()
        End If

        Return res

    End Function

    ''' <summary>
    ''' Opens each found key, runs RY_CHECK_MODULE with ModuleID, then closes it, and retstatus = 1
    ''' marks a pass. All keys are tried, so when several pass the last one becomes CurrKeyId.
    ''' Returns False with no call when MaxRockey is 0.
    ''' </summary>
    Protected Function CheckModuleWithoutRaisingEvents(ModuleID As UInt16) As Boolean

        Dim ret As Boolean = False

        If MaxRockey > 0 Then

            Dim retstatus As UInt16 = 0, KeyId As UInt32 = 0

            Dim i As Int16
            For i = 0 To MaxRockey - 1
                Try
                    KeyId = UIarrRy4ID(i)

                    KeyController.Rockey(3, handle, KeyId, 0, Pwb1, Pwb2, 0, 0, CommandBuffer)
                    KeyController.Rockey(12, handle, 0, 0, ModuleID, retstatus, 0, 0, CommandBuffer)
                    KeyController.Rockey(4, handle, KeyId, 0, Pwb1, Pwb2, 0, 0, CommandBuffer)

                    ' Return codes of the open, check and close calls are not examined; only
                    ' retstatus decides.
                    If retstatus = 1 Then

                        CurrKeyId = KeyId

                        ret = True

                    End If

                Catch ex As Exception

                End Try

            Next

        End If

        Return ret

    End Function

    ''' <summary>
    ''' Sends srv.Seed to CurrKeyId with RY_SEED and returns True only when all four results match.
    ''' A mismatch returns False silently, while an exception also raises the event.
    ''' </summary>
    Protected Function CheckSeedArray(ByRef srv As SeedArray) As Boolean

        Dim ris As Boolean

        Try
            KeyController.Rockey(3, handle, CurrKeyId, 0, Pwb1, Pwb2, 0, 0, CommandBuffer)

            Dim rv1, rv2, rv3, rv4 As UInt16
            ' rv1 to rv4 start at 0 on every call, so if the command leaves them unchanged only a
            ' SeedArray expecting four zeros matches.
            KeyController.Rockey(8, handle, 0, srv.Seed, rv1, rv2, rv3, rv4, CommandBuffer)

            KeyController.Rockey(4, handle, CurrKeyId, 0, Pwb1, Pwb2, 0, 0, CommandBuffer)

            ris = (rv1 = srv.Rv1) AndAlso
             (rv2 = srv.Rv2) AndAlso
             (rv3 = srv.Rv3) AndAlso
             (rv4 = srv.Rv4)

        Catch ex As Exception

            RaiseEvent Rockey4ndError()

            ris = False

        End Try

        Return ris

    End Function

    ''' <summary>
    ''' Genera numeri casuali
    ''' </summary>
    ''' <returns>Numero casuale prodotto dalla Rockey4nd in comunicazione con il driver.</returns>
    Protected Function GetRandomUInt() As UInt32

        Dim res As UInt32

        Try
            KeyController.Rockey(3, handle, CurrKeyId, 0, Pwb1, Pwb2, 0, 0, CommandBuffer)

            Dim ra1, ra2, rr1, rr2 As UInt16
            If KeyController.Rockey(7, handle, 0, 0, ra1, ra2, rr1, rr2, CommandBuffer) = 0 Then
                ' Because of ^, the value is computed as Double and then converted. For example,
                ' ra1 = 3, ra2 = 1, rr1 = 2, rr2 = 0 gives 2 + 2 × 32768 = 65538. Shifting by 15
                ' makes the two parts overlap by one bit, and the maximum, 2147516415, fits in
                ' UInt32.
                res = CUInt((ra1 Xor ra2) + (rr1 Xor rr2) * 2 ^ 15)
            End If

            KeyController.Rockey(4, handle, CurrKeyId, 0, Pwb1, Pwb2, 0, 0, CommandBuffer)

        Catch ex As Exception

            RaiseEvent Rockey4ndError()

        End Try

        ' Stays 0 when the random command returns nonzero or an exception occurs.
        Return res

    End Function

    ''' <summary>
    ''' Returns the four values CurrKeyId produces for seed key under RY_SEED, ordered ra1, ra2,
    ''' rr1, rr2, which are the same values CheckSeedArray compares. An empty list means the command
    ''' returned nonzero or threw.
    ''' </summary>
    Protected Function GetSeedCodes(ByRef key As UInt32) As List(Of UInt16)

        Dim res As New List(Of UInt16)

        Try
            KeyController.Rockey(3, handle, CurrKeyId, 0, Pwb1, Pwb2, 0, 0, CommandBuffer)

            Dim ra1, ra2, rr1, rr2 As UInt16
            If KeyController.Rockey(8, handle, 0, key, ra1, ra2, rr1, rr2, CommandBuffer) = 0 Then
                res.Add(ra1)
                res.Add(ra2)
                res.Add(rr1)
                res.Add(rr2)
            End If

            KeyController.Rockey(4, handle, CurrKeyId, 0, Pwb1, Pwb2, 0, 0, CommandBuffer)

        Catch ex As Exception

            RaiseEvent Rockey4ndError()

        End Try

        Return res

    End Function

#End Region ' Protected Methods

End Class
