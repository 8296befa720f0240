''' <summary>
''' For Mono's Windows Forms: a screen that sets its MdiParent in Load leaves its first window
''' behind, and once the screen is closed that window's messages go to the disposed form, which
''' throws on every paint. This drops such messages and destroys the window they are for.
''' </summary>
Public Class DisposedWindowFilter
    Implements IMessageFilter

    Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
        Dim c As Control = Control.FromHandle(m.HWnd)
        If c Is Nothing OrElse Not c.IsDisposed Then Return False
        Dim xplat As Type = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUI")
        If xplat IsNot Nothing Then xplat.GetMethod("DestroyWindow", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).Invoke(Nothing, New Object() {m.HWnd})
        Return True
    End Function
End Class
