' Opens the Credits dialog of the Visual Basic library (src/App.vbproj).
Module Program
    <STAThread>
    Sub Main()
        Application.EnableVisualStyles()
        Application.Run(New Breaker.Credits())
    End Sub
End Module
