''' <summary>
''' Global strings shared across modules; the installer reads its default drive from here.
''' </summary>
Module modSetup
    Public lecteurParDéfautWindows As String
    Public lecteurParDéfautVALLELOR As String
    Public senderVALLELOR As String
End Module
