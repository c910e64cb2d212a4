Imports System.Data.OleDb
Imports DevComponents.DotNetBar.Controls
Imports System.Data.SqlClient
Partial Public Class Consume1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when this form is disposed, which for a form shown with Show happens after it closes.
    ''' MK.OleConn is shared, so any other code still using it after this point finds it closed and
    ''' must open it again itself.
    ''' </summary>
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Close is called only when the state is exactly Open. Any other state is left as it is,
        ' so a second Disposed event or an already closed connection does nothing here.
        If MK.OleConn.State = ConnectionState.Open Then
            MK.OleConn.Close()
        End If
        ' The screen's dialogs go with it: left to the finalizer, a message box that a dialog showed
        ' lays that dialog out off the UI thread, which ends the program in Mono's GDI+.
        For Each d As Form In New Form() {myform1, ticheng, Replacementshop, myForm, myFormReturnChoice, myZhiFu, myselectserver, myCSZhiFu, xuanzehuiyan1, RecordsCheck, tuihuozhifu, tuihuanzhifu, jizhanhuiyuan, myyuangong, xiugaimi1}
            d.Dispose()
        Next
    End Sub
End Class
