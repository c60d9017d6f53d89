Imports System.Collections.Concurrent
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Mono's Windows Forms wants every control on one thread: each test runs its steps there.
''' </summary>
Friend Module Gui

    ''' <summary>
    ''' Holds the steps for the one GUI thread. Any test thread can add to it, and the loop in
    ''' Starten takes the steps in order.
    ''' </summary>
    Private ReadOnly Auftraege As New BlockingCollection(Of Action)
    ''' <summary>
    ''' Declared after Auftraege, so the queue already exists when the thread starts consuming it.
    ''' </summary>
    Private ReadOnly Faden As Thread = Starten()

    Private Function Starten() As Thread
        Dim t As New Thread(Sub()
                                ' Blocks while the queue is empty and never ends, because the
                                ' collection is never completed; IsBackground lets the process
                                ' exit anyway.
                                For Each auftrag As Action In Auftraege.GetConsumingEnumerable()
                                    auftrag()
                                Next
                            End Sub)
        t.IsBackground = True
        ' Must be set before Start; the Windows Forms clipboard calls made in the tests need a
        ' single-threaded apartment.
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    Public Sub Run(ByVal aktion As Action)
        ' Captured on the GUI thread and rethrown on the caller's thread with its original stack
        ' trace, so a failed Assert fails the test that ran it.
        Dim fehler As ExceptionDispatchInfo = Nothing
        Using fertig As New ManualResetEventSlim()
            Auftraege.Add(Sub()
                              Try
                                  aktion()
                              Catch ex As Exception
                                  fehler = ExceptionDispatchInfo.Capture(ex)
                              Finally
                                  ' Done in Finally so the waiting caller is released even when
                                  ' the step throws.
                                  fertig.Set()
                              End Try
                          End Sub)
            ' Blocks the calling thread until the step has finished; fehler is written before Set,
            ' so its value is visible here.
            fertig.Wait()
        End Using
        If fehler IsNot Nothing Then fehler.Throw()
    End Sub

    ''' <summary>Lets queued window messages and posted callbacks run.</summary>
    Public Sub Warten(Optional ByVal ms As Integer = 50)
        Dim ende As Date = Date.Now.AddMilliseconds(ms)
        Do
            ' Pumps messages on the calling thread, so it only helps inside a Run step; the loop
            ' runs at least once, even when ms is 0.
            Application.DoEvents()
            Thread.Sleep(5)
        Loop While Date.Now < ende
    End Sub

End Module
