' Samples per-processor CPU load on background threads and forwards every reading through one
' public event. AddWatcher creates one Watcher per CPU number, wires its Changed event to
' OnCPULoadChanged, stores it by CPU number and starts it. Start opens a "Processor" / "%
' Processor Time" counter for that CPU instance and runs Watch on a new thread, which raises
' Changed and sleeps Interval milliseconds until Abort sets the flag. Events therefore arrive on
' the watcher threads, not on the caller's thread.
Imports System.Collections.Generic
Imports System.Threading
Imports System.Diagnostics

Namespace AddIns.landezo.net
Public Class CPULoadWatcher
  Public Event CPULoadChanged(ByVal e As CPULoadEventArgs)

  ''' <summary>
  ''' Holds one watcher per CPU number; the dictionary key is the CPU number.
  ''' </summary>
  Private WatcherCollection As Dictionary(Of UShort, Watcher)

  Private Class Watcher
    Private mCPU As UShort = 0
    Private mInterval As UInteger
    ''' <summary>
    ''' Watch checks this on each pass; Abort sets it from another thread, and Watch resets it to
    ''' False on exit.
    ''' </summary>
    Private mAbort As Boolean = False

    Private PerfCounter As PerformanceCounter

    Public Event Changed(ByVal e As CPULoadEventArgs)

    Public Sub New(ByVal CPU As UShort, ByVal Interval As UInteger)
      Me.mCPU = CPU
      Me.mInterval = Interval
    End Sub

    Public Sub Start()
      PerfCounter = New PerformanceCounter("Processor", "% Processor Time", mCPU.ToString())
      Dim WatchingThread As New Thread(New ThreadStart(AddressOf Watch))
      WatchingThread.Start()
    End Sub

    Public Sub Abort()
      mAbort = True
    End Sub

    ''' <summary>
    ''' The first NextValue reading from a new counter is usually 0, because the counter needs two
    ''' samples to compute a rate.
    ''' </summary>
    Private Sub Watch()
      While Not mAbort
        RaiseEvent Changed(New CPULoadEventArgs(mCPU, PerfCounter.NextValue()))
        Thread.Sleep(mInterval)
      End While

      ' The counter is disposed on the watcher thread after the loop ends, which can take up to
      ' one Interval after Abort.
      PerfCounter.Dispose()
      mAbort = False
    End Sub
  End Class

  Public Sub New()
    WatcherCollection = New Dictionary(Of UShort, Watcher)()
  End Sub

  Public Sub AddWatcher(ByVal CPU As UShort, Optional ByVal Interval As UInteger = 1000)
    ' If the CPU is already watched, the call is ignored and the existing watcher keeps its first
    ' Interval.
    If Not WatcherCollection.ContainsKey(CPU) Then
      Dim NewWatcher As New Watcher(CPU, Interval)
      AddHandler NewWatcher.Changed, AddressOf OnCPULoadChanged

      WatcherCollection.Add(CPU, NewWatcher)
      NewWatcher.Start()
    End If
  End Sub

  Public Sub RemoveWatcher(ByVal CPU As UShort)
    If WatcherCollection.ContainsKey(CPU) Then
      ' Abort only sets a flag, so the thread ends after its current sleep; the Changed handler
      ' stays attached.
      WatcherCollection(CPU).Abort()
      WatcherCollection.Remove(CPU)
    End If
  End Sub

  ''' <summary>
  ''' Relays each reading unchanged, on the watcher thread that raised it.
  ''' </summary>
  Private Sub OnCPULoadChanged(ByVal e As CPULoadEventArgs)
    RaiseEvent CPULoadChanged(e)
  End Sub

  Public Class CPULoadEventArgs
    Private mCPU As UShort

    Public ReadOnly Property CPU() As UShort
      Get
        Return mCPU
      End Get
    End Property
    Private mCPULoad As Single

    Public ReadOnly Property CPULoad() As Single
      Get
        Return mCPULoad
      End Get
    End Property

    Public Sub New(ByVal CurrCPU As UShort, ByVal CurrCPULoad As Single)
      Me.mCPU = CurrCPU
      Me.mCPULoad = CurrCPULoad
    End Sub
  End Class

End Class
End Namespace
