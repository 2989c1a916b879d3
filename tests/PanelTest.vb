Imports System.IO
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test works in a fresh temporary folder, since the panels read and write AppMem in the
''' current folder.
''' </summary>
Public MustInherit Class PanelTest
    Implements IDisposable

    ''' <summary>
    ''' Restored in Dispose so that later tests and the runner are not left in a deleted folder.
    ''' </summary>
    Private ReadOnly OldFolder As String = Environment.CurrentDirectory
    ''' <summary>
    ''' A random name under the temp path, so each test gets its own AppMem and its own COM1 link;
    ''' Dispose deletes it with its contents.
    ''' </summary>
    Protected ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    ''' <summary>
    ''' Every form made by Open, disposed in Dispose before the folder is removed.
    ''' </summary>
    Private ReadOnly Forms As New List(Of Form)

    Public Shared ReadOnly Property Panels As New TheoryData(Of Type) From
        {GetType(f4out_v1), GetType(f8out_v1), GetType(f16out_v1), GetType(f32out_v1), GetType(fRFC4ID_v2)}

    Protected Sub New()
        Directory.CreateDirectory(Folder)
        ' This changes the current folder for the whole process, which is why test parallelization
        ' is switched off for the assembly.
        Environment.CurrentDirectory = Folder
    End Sub

    ''' <summary>Creates the panel and shows it, which runs its Load.</summary>
    Protected Function Open(FormType As Type) As Form
        Dim f As Form = Activator.CreateInstance(FormType)
        Forms.Add(f)
        f.Show()
        Return f
    End Function

    Protected Shared Function Field(f As Form, Name As String) As Control
        ' Find searches all descendants; indexing 0 throws when no control has the name, so a
        ' misspelt name fails the test.
        Return f.Controls.Find(Name, True)(0)
    End Function

    Protected Shared Sub Press(f As Form, ButtonName As String)
        CType(Field(f, ButtonName), Button).PerformClick()
    End Sub

    ''' <summary>
    ''' Depth first, each parent before its children, so controls inside containers are included
    ''' too.
    ''' </summary>
    Protected Shared Iterator Function AllControls(c As Control) As IEnumerable(Of Control)
        For Each child As Control In c.Controls
            Yield child
            For Each grandchild In AllControls(child)
                Yield grandchild
            Next
        Next
    End Function

    Protected Shared Function TimerTry(f As Form) As Timer
        ' Read by reflection as a non-public instance property; if the form has none, GetProperty
        ' gives Nothing and GetValue throws.
        Return f.GetType().GetProperty("TimerTry", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)
    End Function

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        For Each f In Forms
            f.Dispose()
        Next
        ' Restored before the delete, so the process no longer points into the folder being
        ' removed.
        Environment.CurrentDirectory = OldFolder
        Directory.Delete(Folder, True)
    End Sub
End Class
