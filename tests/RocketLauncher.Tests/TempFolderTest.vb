<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test works in a new temporary folder: the list file goes there through Program.Settings.MainPath,
''' and so does the start-up batch, which goes to the current folder under Mono.
''' </summary>
Public MustInherit Class TempFolderTest
    Implements IDisposable

    Protected ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly previousFolder As String = Environment.CurrentDirectory

    Protected Sub New()
        Directory.CreateDirectory(Folder)
        Environment.CurrentDirectory = Folder
        Program.Settings.MainPath = Folder & "/"
        Program.Settings.SkinPath = ""
    End Sub

    Protected ReadOnly Property ListFile As String
        Get
            Return Program.Settings.MainPath & Program.Settings.OLDFILENAME
        End Get
    End Property

    ''' <summary>
    ''' The window's default instance, through which ATEAList, ATEA and Skinning reach the window.
    ''' </summary>
    Protected ReadOnly Property Window As frmMain
        Get
            Return Program.MyProject.Forms.frmMain
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = previousFolder
        Directory.Delete(Folder, True)
    End Sub
End Class
