Partial Public Class ConsumeStat
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Wired by Handles Me.Disposed, so the method name plays no part in the binding.
    ''' CALNELIA.OleConn is shared, so closing it here ends it for every other user too. Anything that
    ''' touches it after this panel is disposed must reopen it first.
    ''' </summary>
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Disposed
        ' Close only runs while the state is Open. A connection that is already closed or was
        ' never opened is left as it is, so disposing the panel without ever opening the
        ' connection does nothing.
        If CALNELIA.OleConn.State = ConnectionState.Open Then
            CALNELIA.OleConn.Close()
        End If
    End Sub

End Class
