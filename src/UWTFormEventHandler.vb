''' <summary>
''' Keeps a single observer and sends it True whenever UWTClosing runs.
''' </summary>
Public Class UWTFormEventHandler
    Implements IObservable(Of Boolean)
    Private observer As IObserver(Of Boolean)

    Public Function Subscribe(observer As IObserver(Of Boolean)) As IDisposable Implements IObservable(Of Boolean).Subscribe
        ' Each call replaces the previous observer.
        Me.observer = observer

        Return observer
    End Function

    Public Sub UWTClosing()
        ' Does nothing until Subscribe has been called.
        observer?.OnNext(True)
    End Sub
End Class
