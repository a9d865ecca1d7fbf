<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Drives the programs' forms as a user would: shows them, pumps messages, reads their members.</summary>
Module Ui
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    ''' <summary>A form's control (a WithEvents property) or private field.</summary>
    Function Member(Of T)(ByVal o As Object, ByVal name As String) As T
        Dim p As PropertyInfo = o.GetType().GetProperty(name, Flags)
        If p IsNot Nothing Then Return CType(p.GetValue(o, Nothing), T)
        Return CType(o.GetType().GetField(name, Flags).GetValue(o), T)
    End Function

    Sub Pump(ByVal ms As Integer)
        Dim sw As Stopwatch = Stopwatch.StartNew()
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop While sw.ElapsedMilliseconds < ms
    End Sub

    Function Show(Of T As Form)(ByVal form As T) As T
        form.Show()
        Pump(100)
        Return form
    End Function

    ''' <summary>The texts of the overlay layer, as the hosted camera control holds them.</summary>
    Function OverlayTexts(ByVal host As Control) As List(Of String)
        Dim texts As New List(Of String)
        For Each item As Object In OverlayItems(host)
            Dim text As Object = item.GetType().GetField("Text").GetValue(item)
            If text IsNot Nothing Then texts.Add(CStr(text))
        Next
        Return texts
    End Function

    Function OverlayItems(ByVal host As Control) As IEnumerable
        Dim camera As Control = host.Controls(0)
        Return CType(camera.GetType().GetField("overlays", Flags).GetValue(camera), IEnumerable)
    End Function

    ''' <summary>While a modal dialog runs, finds it and lets the test work it.</summary>
    Sub OnDialog(ByVal work As Action(Of Form))
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Modal Then
                                       t.Stop()
                                       work(f)
                                       Return
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    Function Find(Of T As Control)(ByVal parent As Control, ByVal name As String) As T
        Return CType(parent.Controls.Find(name, True)(0), T)
    End Function
End Module
