' Stand-in for Windows' Help Pane COM interop type (HelpPane.HxHelpPane).
' The Help Pane is a Windows host program and is not rebuilt here: this interface only lets the
' program compile; with no COM, creating the real object by its CLSID fails under Mono.
Namespace HelpPane

    Public Interface HxHelpPane
        Sub DisplayTask(ByVal bstrUrl As String)
    End Interface

End Namespace
