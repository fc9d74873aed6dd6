''' <summary>
''' Holds the application's shared global values and an empty Main entry routine.
''' </summary>
Module MainModule
    Public giUserID As Integer
    Public gsAppCode As String
    Public gsHDSerial As String
    Public garrMatrix(37, 40) As String
    Public garrChars(37) As String

    Sub Main()

    End Sub

End Module
