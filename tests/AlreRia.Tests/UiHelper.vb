Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms

''' <summary>
''' Drives the program's own forms from a test on one UI thread: answers the message boxes the
''' code shows and calls the forms' private members.
''' </summary>
Public Module UiHelper

    Private ReadOnly Answers As New Queue(Of DialogResult)
    Public ReadOnly Messages As New List(Of String)
    Private WithEvents Closer As Windows.Forms.Timer
    Private Marshal As Control
    Private UiThread As Thread

    ''' <summary>Runs action on the UI thread, where every form of the tests lives.</summary>
    Public Sub OnUi(action As Action)
        If Marshal Is Nothing Then
            Dim ready As New ManualResetEvent(False)
            UiThread = New Thread(Sub()
                                      Marshal = New Control()
                                      Marshal.CreateControl()
                                      Closer = New Windows.Forms.Timer With {.Interval = 50}
                                      Closer.Start()
                                      ready.Set()
                                      Application.Run()
                                  End Sub)
            UiThread.IsBackground = True
            UiThread.SetApartmentState(ApartmentState.STA)
            UiThread.Start()
            ready.WaitOne()
            AddHandler AppDomain.CurrentDomain.DomainUnload, AddressOf EndUi
        End If
        Dim err As Exception = Nothing
        Marshal.Invoke(Sub()
                           Try
                               action()
                           Catch ex As Exception
                               err = ex
                           End Try
                       End Sub)
        If err IsNot Nothing Then Throw New Exception(err.Message, err)
    End Sub

    ''' <summary>
    ''' Disposes the forms and ends the UI thread before the tests' domain unloads: aborted there
    ''' in the middle of a paint, the thread hung the unload and the runner.
    ''' </summary>
    Private Sub EndUi(sender As Object, e As EventArgs)
        OnUi(Sub()
                 For Each f As Form In Application.OpenForms.Cast(Of Form).ToList() : f.Dispose() : Next
                 Application.ExitThread()
             End Sub)
        UiThread.Join(10000)
    End Sub

    ''' <summary>The next message boxes are answered with these results, in order (OK by default).</summary>
    Public Sub Answer(ParamArray results() As DialogResult)
        For Each r In results : Answers.Enqueue(r) : Next
    End Sub

    Private Sub Closer_Tick(sender As Object, e As EventArgs) Handles Closer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Messages.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                f.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.OK)
            End If
        Next
    End Sub

    ''' <summary>Calls a member of target by name, whatever its access, converting enum arguments.</summary>
    Public Function CallPrivate(target As Object, name As String, ParamArray args() As Object) As Object
        Dim m = target.GetType().GetMethods(BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).
            First(Function(x) x.Name = name AndAlso x.GetParameters().Length >= args.Length AndAlso
                       x.GetParameters().Skip(args.Length).All(Function(p) p.IsOptional))
        Dim ps = m.GetParameters()
        Dim values(ps.Length - 1) As Object
        For i = 0 To ps.Length - 1
            If i >= args.Length Then
                values(i) = ps(i).DefaultValue
            ElseIf ps(i).ParameterType.IsEnum Then
                values(i) = [Enum].ToObject(ps(i).ParameterType, args(i))
            Else
                values(i) = args(i)
            End If
        Next
        Try
            Return m.Invoke(target, values)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    ''' <summary>Filter by surname on main's grid, with text typed as the value (Begins with).</summary>
    Public Sub FilterBySurname(main As AlreRia.FrmMain, text As String)
        CallPrivate(main, "FSurname_Click", main.FSurname, New Janus.Windows.UI.CommandBars.CommandEventArgs(main.FSurname))
        CType(GetPrivate(main.FilterEditor1, "_value"), ComboBox).Text = text
    End Sub

    Public Function GetPrivate(target As Object, name As String) As Object
        Return target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase).GetValue(target)
    End Function

End Module
