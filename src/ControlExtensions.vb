Public Module ControlExtensions

    ' Kontrol hâlâ yaşıyorsa işlemi UI iş parçacığında çalıştırır.
    <System.Runtime.CompilerServices.Extension>
    Public Sub InvokeIfAlive(ctrl As Control, action As Action)
        If ctrl IsNot Nothing AndAlso Not ctrl.IsDisposed AndAlso Not ctrl.Disposing Then
            If ctrl.InvokeRequired Then
                Try
                    ' Disposal is checked again because the form can close between the first check
                    ' and the marshalled call; a disposal during Invoke is ignored below.
                    If Not ctrl.IsDisposed AndAlso Not ctrl.Disposing Then
                        ctrl.Invoke(action)
                    End If
                Catch ex As ObjectDisposedException
                    ' Kontrol bu arada kapatılmış olabilir, yok say.
                End Try
            Else
                ' Already on the UI thread, so the action runs synchronously.
                action.Invoke()
            End If
        End If
    End Sub

End Module
