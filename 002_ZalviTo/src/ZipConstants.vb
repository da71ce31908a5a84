''' <summary>
''' Constants used for compressed data formats
''' </summary>
Public NotInheritable Class ZipConstants

	Public Const DEFLATE As Byte = 4

	Public Const GZIP As Byte = 6

	Public Const FixedHeaderSize As Integer = 30

	Public Const SuperHeaderSize As Integer = 3

	''' <summary>
	''' The private constructor stops instantiation, so the class only carries constants.
	''' </summary>
	Private Sub New()
	End Sub

End Class
