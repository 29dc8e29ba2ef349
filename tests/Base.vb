<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Each test class gets an empty CM.DAT in a folder of its own, as the program's DataDirectory.</summary>
Public MustInherit Class Base
    Implements IDisposable

    Protected ReadOnly Dossier As String = Path.Combine(Path.GetTempPath(), "gv-" & Guid.NewGuid().ToString("N"))

    Protected Sub New()
        Directory.CreateDirectory(Dossier)
        AppDomain.CurrentDomain.SetData("DataDirectory", Dossier)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Environment.GetEnvironmentVariable("KEEP") Is Nothing Then Directory.Delete(Dossier, True)
    End Sub
End Class
