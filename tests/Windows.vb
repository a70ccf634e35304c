' The windows share one settings file and one X display, so the tests run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Windows

    ' What the window manager raises when the user ends moving or resizing a window.
    Sub EndMove(form As Form)
        GetType(Form).GetMethod("OnResizeEnd", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {EventArgs.Empty})
    End Sub

End Module
