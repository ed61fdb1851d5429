''' <summary>
''' Test helpers: a fresh install folder as the current directory, and a watcher that answers
''' the message boxes and dialogs a job opens (they are modal, so a timer in their loop does it).
''' </summary>
Public Module Ui

    ''' <summary>Copies the built install folder (tests output\install) to a new temporary folder and makes it current.</summary>
    Public Function NewInstall(Optional ByVal withoutFile As String = Nothing) As String
        Dim src = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "install")
        Dim dst = Path.Combine(Path.GetTempPath(), "suite-" & Guid.NewGuid().ToString("N"))
        For Each f In Directory.GetFiles(src, "*", SearchOption.AllDirectories)
            Dim target = Path.Combine(dst, f.Substring(src.Length + 1))
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            File.Copy(f, target)
        Next
        If withoutFile IsNot Nothing Then File.Delete(Path.Combine(dst, withoutFile))
        Directory.SetCurrentDirectory(dst)
        Return dst
    End Function

    ''' <summary>Lets pending window messages run.</summary>
    Public Sub Pump(Optional ByVal ms As Integer = 200)
        Dim until = DateTime.Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While DateTime.Now < until
    End Sub

    Public Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault()
    End Function

    ''' <summary>Text of a message box form (Mono keeps it in a private field).</summary>
    Public Function MessageText(ByVal f As Form) As String
        Dim fi = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return If(fi Is Nothing, f.Text, CStr(fi.GetValue(f)))
    End Function

End Module

''' <summary>
''' While it lives, closes every message box that opens, answering with Answer, and hands every
''' other new modal form to OnDialog (which closes it). Seen keeps the message texts in order.
''' </summary>
Public Class Dialogs
    Implements IDisposable

    Public ReadOnly Seen As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK
    Public OnDialog As Action(Of Form)
    Private ReadOnly _handled As New HashSet(Of Form)
    Private WithEvents _timer As New Timer With {.Interval = 150}

    Public Sub New(Optional ByVal answer As DialogResult = DialogResult.OK, Optional ByVal onDialog As Action(Of Form) = Nothing)
        Me.Answer = answer
        Me.OnDialog = onDialog
        _timer.Start()
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs) Handles _timer.Tick
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible OrElse _handled.Contains(f) Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                _handled.Add(f)
                Seen.Add(MessageText(f))
                f.DialogResult = Answer
            ElseIf f.Modal AndAlso OnDialog IsNot Nothing Then
                _handled.Add(f)
                OnDialog(f)
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Stop()
        _timer.Dispose()
    End Sub

End Class
