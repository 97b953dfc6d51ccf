Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs Form_main as the program does, on one UI thread, each time in a Russian culture, and
''' answers what its steps open: a message box is noted and closed, a file dialog gets FileName.
''' The sessions share that thread, as the program has one: Mono's
''' WindowsFormsSynchronizationContext hands its work to the first UI thread of the process,
''' whichever thread installed it.
''' </summary>
Friend Class FormSession
    Public ReadOnly Messages As New List(Of String)
    Public FileName As String

    Private Shared ReadOnly Jobs As New Concurrent.BlockingCollection(Of Action)
    Private Shared ReadOnly UI As Thread = StartUI()

    Private Shared Function StartUI() As Thread
        Dim worker As New Thread(Sub()
                                     For Each job In Jobs.GetConsumingEnumerable()
                                         job()
                                     Next
                                 End Sub)
        worker.IsBackground = True
        worker.SetApartmentState(ApartmentState.STA)
        worker.Start()
        Return worker
    End Function

    Public Shared Function Run(ByVal steps As Action(Of Form_main, FormSession), Optional ByVal fileName As String = Nothing) As FormSession
        Dim session As New FormSession With {.FileName = fileName}
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim()
            Jobs.Add(Sub()
                         Try
                             Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("ru-RU")
                             Using form As New Form_main(), timer As New System.Windows.Forms.Timer With {.Interval = 50}
                                 AddHandler timer.Tick, Sub() session.Answer(form)
                                 timer.Start()
                                 form.Show()
                                 Application.DoEvents()
                                 steps(form, session)
                             End Using
                         Catch ex As Exception
                             failure = ex
                         Finally
                             done.Set()
                         End Try
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then Throw New Exception(failure.ToString())
        Return session
    End Function

    ''' <summary>Lets the form work until the condition holds, for at most the given seconds.</summary>
    Public Shared Sub WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 10)
        Dim limit = DateTime.Now.AddSeconds(seconds)
        Do Until condition() OrElse DateTime.Now > limit
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>Chooses an item in the settings tree, as a click on it does.</summary>
    Public Shared Sub Choose(ByVal form As Form_main, ByVal parent As Integer, ByVal child As Integer)
        form.TreeView_Config.SelectedNode = form.TreeView_Config.Nodes(parent).Nodes(child)
    End Sub

    Private Sub Answer(ByVal main As Form)
        For Each dialog As Form In Application.OpenForms.Cast(Of Form).ToList()
            If dialog Is main Then Continue For
            Dim text = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If text IsNot Nothing Then
                SyncLock Messages
                    Messages.Add(CStr(text.GetValue(dialog)))
                End SyncLock
                dialog.Close()
            Else
                Dim owner = dialog.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)
                Dim field = Function(name As String) owner.GetType().BaseType.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(owner)
                CType(field("fileNameComboBox"), ComboBox).Text = FileName
                CType(field("openSaveButton"), Button).PerformClick()
            End If
        Next
    End Sub
End Class
