Imports System.Threading

''' <summary>
''' Runs the program's forms on one thread of their own with a message loop, as the program does, and
''' hands each modal window that opens meanwhile, in order, to the next of the given handlers.
''' </summary>
Friend Module Programm

    Private objUI As Control
    Private lstBehandler As New Queue(Of Action(Of Form))
    Private lstBekannt As New List(Of Form)
    Private objFehlerImBehandler As Exception

    Private Sub starte()
        Dim objBereit As New ManualResetEvent(False)
        Dim objThread As New Thread(Sub()
                                        objUI = New Control()
                                        objUI.CreateControl()
                                        Dim objTimer As New System.Windows.Forms.Timer With {.Interval = 100}
                                        AddHandler objTimer.Tick, AddressOf prüfeFenster
                                        objTimer.Start()
                                        objBereit.Set()
                                        Application.Run()
                                    End Sub)
        objThread.SetApartmentState(ApartmentState.STA)
        objThread.IsBackground = True
        objThread.Start()
        objBereit.WaitOne()
    End Sub

    Private Sub prüfeFenster(ByVal sender As Object, ByVal e As EventArgs)
        For Each frmOffen As Form In Application.OpenForms
            If frmOffen.Modal AndAlso frmOffen.Visible AndAlso Not lstBekannt.Contains(frmOffen) AndAlso lstBehandler.Count = 0 Then
                ' A window that no test expects would wait for a person: close it and say so.
                Console.WriteLine("Unexpected window: " & frmOffen.Text)
                frmOffen.DialogResult = DialogResult.Cancel
            End If
            If frmOffen.Modal AndAlso frmOffen.Visible AndAlso Not lstBekannt.Contains(frmOffen) AndAlso lstBehandler.Count > 0 Then
                lstBekannt.Add(frmOffen)
                Dim objBehandler As Action(Of Form) = lstBehandler.Dequeue()
                objUI.BeginInvoke(Sub()
                                      Try
                                          objBehandler(frmOffen)
                                      Catch ex As Exception
                                          ' A failed check closes the window, so that the test can report it.
                                          objFehlerImBehandler = ex
                                          Console.WriteLine("Check failed in " & frmOffen.Name & ": " & ex.Message)
                                          frmOffen.DialogResult = DialogResult.Cancel
                                      End Try
                                  End Sub)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs the action on the program's thread and waits for it.
    ''' </summary>
    Public Sub Ausführen(ByVal objAktion As Action, ByVal ParamArray objBehandler() As Action(Of Form))
        If objUI Is Nothing Then starte()
        ' Every test begins with the program started.
        If Not blnGestartet Then Hauptfenster()
        Dim objFehler As Exception = Nothing
        objUI.Invoke(Sub()
                         lstBehandler.Clear()
                         objFehlerImBehandler = Nothing
                         For Each objEiner As Action(Of Form) In objBehandler
                             lstBehandler.Enqueue(objEiner)
                         Next
                         Try
                             objAktion()
                         Catch ex As Exception
                             objFehler = ex
                         End Try
                     End Sub)
        If objFehler Is Nothing Then objFehler = objFehlerImBehandler
        If objFehler IsNot Nothing Then Throw New Exception(objFehler.Message, objFehler)
    End Sub

    ''' <summary>
    ''' A handler that answers a message box or closes a dialog with the given result.
    ''' </summary>
    Public Function Antwort(ByVal enmErgebnis As DialogResult) As Action(Of Form)
        Return Sub(frmDialog) frmDialog.DialogResult = enmErgebnis
    End Function

End Module
