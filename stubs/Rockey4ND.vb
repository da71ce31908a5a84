' Stand-in for the Rockey4ND dongle wrapper (Rockey4NDClass): a Windows driver for a USB device that is
' never present here. Every command fails with error 3 (no dongle found) and leaves its outputs as they are.
Namespace Rockey4NDClass

    Public Class Rockey4ND

        Public Function Rockey(fn As UShort, ByRef handle As UShort, ByRef lp1 As UInteger, ByRef lp2 As UInteger,
                               ByRef p1 As UShort, ByRef p2 As UShort, ByRef p3 As UShort, ByRef p4 As UShort,
                               buffer As Byte()) As UShort
            Return 3
        End Function

    End Class

End Namespace
