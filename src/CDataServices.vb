''' <summary>
''' Holder for the program's data services; modGlobals declares one as CDataSvcs.
''' </summary>
Public Class CDataServices
End Class
