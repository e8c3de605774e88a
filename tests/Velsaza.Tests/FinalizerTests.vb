Imports System.IO
Imports System.Reflection
Imports System.Reflection.Emit

' A dialog shown with an owner and never disposed is finalized on the garbage collector's thread; an
' exception there (Mono: Font.GetHeight's GDI+ InvalidParameter from Form.Dispose(False)) must not end the program.
' Mono reads that policy from the main program's configuration only, so the dialog runs in a child process whose
' configuration is Velsaza.exe.config as built.
Public Class FinalizerTests

    ' The family member dialog; its finalizer fails as the one seen did (which font goes first is the collector's choice).
    Private Class FailingFamilyMemberAdd
        Inherits Velsaza.frmFamilyMemberAdd
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If Not disposing Then Throw New ArgumentException("A null reference or invalid value was found [GDI+ status: InvalidParameter]")
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Private Shared Sub CloseShown(ByVal sender As Object, ByVal e As EventArgs)
        CType(sender, Form).Close()
    End Sub

    ' The child process's Main: the dialog opened with an owner and closed, then the collector and the finalizers.
    Public Shared Sub OpenCloseAndCollect()
        Dim owner As New Form
        owner.Show()
        Dim frm As New FailingFamilyMemberAdd
        AddHandler frm.Shown, AddressOf CloseShown
        frm.ShowDialog(owner)
        frm = Nothing
        GC.Collect() : GC.WaitForPendingFinalizers() : GC.Collect()
        Console.WriteLine("still running")
    End Sub

    <Fact>
    Public Sub DialogFinalizedOnTheCollectorsThreadLeavesTheProgramRunning()
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        Dim name As String = "FinalizerRun" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim ab As AssemblyBuilder = AppDomain.CurrentDomain.DefineDynamicAssembly(New AssemblyName(name), AssemblyBuilderAccess.Save, dir)
        Dim tb As TypeBuilder = ab.DefineDynamicModule(name, name & ".exe").DefineType("Run")
        Dim main As MethodBuilder = tb.DefineMethod("Main", MethodAttributes.Public Or MethodAttributes.Static)
        Dim il As ILGenerator = main.GetILGenerator()
        il.Emit(OpCodes.Call, GetType(FinalizerTests).GetMethod("OpenCloseAndCollect"))
        il.Emit(OpCodes.Ret)
        tb.CreateType()
        ab.SetEntryPoint(main)
        ab.Save(name & ".exe")
        Dim exe As String = Path.Combine(dir, name & ".exe")
        File.Copy(Path.Combine(dir, "Velsaza.exe.config"), exe & ".config")
        Try
            Dim psi As New ProcessStartInfo("mono", """" & exe & """")
            psi.UseShellExecute = False : psi.RedirectStandardOutput = True : psi.RedirectStandardError = True
            Using p As Process = Process.Start(psi)
                Dim err As Threading.Tasks.Task(Of String) = p.StandardError.ReadToEndAsync()
                Dim out As String = p.StandardOutput.ReadToEnd()
                Assert.True(p.WaitForExit(60000))
                Assert.True(p.ExitCode = 0 AndAlso out.Contains("still running"), out & err.Result)
            End Using
        Finally
            File.Delete(exe) : File.Delete(exe & ".config")
        End Try
    End Sub

End Class
