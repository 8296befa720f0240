''' <summary>
''' For Mono's Windows Forms: a screen that sets its MdiParent in Load gets a new window, and Mono
''' leaves the first one behind; its messages go to the screen, and once the screen is closed, to
''' the disposed form, which throws on every paint. This drops the messages of such a left-over
''' window and destroys it.
''' </summary>
Public Class DisposedWindowFilter
    Implements IMessageFilter

    Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
        Dim c As Control = Control.FromHandle(m.HWnd)
        If c Is Nothing OrElse Not (c.IsDisposed OrElse (c.IsHandleCreated AndAlso c.Handle <> m.HWnd)) Then Return False
        Dim xplat As Type = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUI")
        If xplat IsNot Nothing Then xplat.GetMethod("DestroyWindow", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).Invoke(Nothing, New Object() {m.HWnd})
        Return True
    End Function
End Class
