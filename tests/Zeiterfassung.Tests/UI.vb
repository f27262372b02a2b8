Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on one UI thread (My.Forms default instances belong to their thread),
''' answers message boxes and other modal dialogs from a timer, and reaches private members.
''' </summary>
Public Module UI
    Private marshal As Control
    Private WithEvents Waechter As System.Windows.Forms.Timer
    ''' <summary>Texts of the message boxes that were answered, in order.</summary>
    Public Meldungen As New List(Of String)
    ''' <summary>Answer for the next message boxes (default OK / Yes).</summary>
    Public Antwort As DialogResult = DialogResult.Yes
    ''' <summary>Called with each other modal dialog form (file, colour ...) that opens.</summary>
    Public Dialog As Action(Of Form)

    Public Sub Run(aktion As Action)
        If marshal Is Nothing Then Starten()
        marshal.Invoke(aktion)
    End Sub

    Public Function Hole(Of T)(f As Func(Of T)) As T
        Dim r As T
        Run(Sub() r = f())
        Return r
    End Function

    Public Sub Warten(bedingung As Func(Of Boolean))
        Dim ende = Now.AddSeconds(20)
        Do Until Hole(bedingung)
            If Now > ende Then Throw New TimeoutException("Bedingung nicht erreicht; offen: " & Hole(Function() String.Join(", ", Application.OpenForms.Cast(Of Form).Select(Function(f) f.Name & If(f.Visible, "+", "-")))) & "; Meldungen: " & String.Join(" | ", Meldungen))
            Thread.Sleep(100)
        Loop
    End Sub

    Private Sub Starten()
        Dim bereit As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                ' an exception in a form's event is noted like a message instead of opening Mono's error dialog
                                AddHandler Application.ThreadException, Sub(s, e) Meldungen.Add(e.Exception.Message)
                                marshal = New Control()
                                marshal.CreateControl()
                                Dim h = marshal.Handle
                                Waechter = New System.Windows.Forms.Timer With {.Interval = 100, .Enabled = True}
                                bereit.Set()
                                Application.Run()
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        bereit.WaitOne()
    End Sub

    Private Sub Waechter_Tick(sender As Object, e As EventArgs) Handles Waechter.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            ' a dialog still being built is tried again on the next tick
            Try
                If f.GetType().Name.Contains("MessageBox") Then
                    Dim knopf = Alle(f).OfType(Of Button).FirstOrDefault(Function(b) b.DialogResult = Antwort OrElse b.Text.Replace("&", "") = Antwort.ToString())
                    If knopf Is Nothing Then knopf = Alle(f).OfType(Of Button).First()
                    Meldungen.Add(Feld(f, "msgbox_text"))
                    knopf.PerformClick()
                ElseIf f.Modal AndAlso f.Visible AndAlso Dialog IsNot Nothing Then
                    Dialog(f)
                    Dialog = Nothing
                End If
            Catch ex As Exception
            End Try
        Next
    End Sub

    Public Function Alle(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(k) {k}.Concat(Alle(k)))
    End Function

    Private Function Finden(t As Type, name As String) As MemberInfo
        Do While t IsNot Nothing
            Dim m = t.GetMember(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.DeclaredOnly)
            If m.Length > 0 Then Return m(0)
            t = t.BaseType
        Loop
        Throw New MissingMemberException(name)
    End Function

    ''' <summary>A private field of an object.</summary>
    Public Function Feld(o As Object, name As String) As Object
        Return CType(Finden(o.GetType(), name), FieldInfo).GetValue(o)
    End Function

    ''' <summary>Calls a private or protected method, e.g. OnKeyPress of a control.</summary>
    Public Function Aufruf(o As Object, name As String, ParamArray args() As Object) As Object
        Return CType(Finden(o.GetType(), name), MethodInfo).Invoke(o, args)
    End Function

    ''' <summary>What the window manager does when the window comes to the front (Xvfb has none).</summary>
    Public Sub Aktivieren(f As Form)
        Aufruf(f, "OnActivated", EventArgs.Empty)
    End Sub

    Public Sub Taste(feld As Control, zeichen As Char)
        Aufruf(feld, "OnKeyPress", New KeyPressEventArgs(zeichen))
    End Sub
End Module
