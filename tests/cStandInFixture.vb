<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts every stand-in in-process on a free port, once for the test class that uses it.
''' </summary>
Public Class cStandInFixture
    Implements IDisposable

    Public ReadOnly Host As cSoapHost = cSoapHost.StartAll(0)

    Public ReadOnly Property URL() As String
        Get
            Return "http://127.0.0.1:" & Host.Port
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        Host.Dispose()
    End Sub

End Class
