Imports System.Runtime.InteropServices.ComTypes
Imports wcl

''' <summary>
''' The event providers of the wcl interop. There is no COM here, so the object's
''' connection point is a small stand-in that keeps the advised sinks and fires events at them.
''' </summary>
Public Class WclTests

    Private Class StandInConnectionPoint
        Implements IConnectionPointContainer, IConnectionPoint

        ''' <summary>
        ''' FindConnectionPoint sets this to the interface id the provider asks for, and the first
        ''' test compares it with the GUID of the events interface.
        ''' </summary>
        Public AskedFor As Guid
        ''' <summary>
        ''' Keyed by cookie: Advise adds a sink and Unadvise removes it, so Fire reaches only sinks
        ''' that are still advised.
        ''' </summary>
        Public ReadOnly Sinks As New Dictionary(Of Integer, Object)
        ''' <summary>
        ''' Cookies in the order Unadvise received them, kept even after removal, so tests can
        ''' assert the exact sequence, e.g. {1, 2} after two handlers are let go.
        ''' </summary>
        Public ReadOnly Unadvised As New List(Of Integer)
        Private lastCookie As Integer

        Public Sub FindConnectionPoint(ByRef riid As Guid, ByRef ppCP As IConnectionPoint) Implements IConnectionPointContainer.FindConnectionPoint
            AskedFor = riid
            ppCP = Me
        End Sub

        Public Sub Advise(pUnkSink As Object, ByRef pdwCookie As Integer) Implements IConnectionPoint.Advise
            ' Cookies start at 1 and rise by one per Advise, with none reused, so a provider's
            ' first handler gets 1 and its second gets 2, as the expected lists assume.
            lastCookie += 1
            pdwCookie = lastCookie
            Sinks.Add(lastCookie, pUnkSink)
        End Sub

        Public Sub Unadvise(dwCookie As Integer) Implements IConnectionPoint.Unadvise
            Sinks.Remove(dwCookie)
            Unadvised.Add(dwCookie)
        End Sub

        ''' <summary>What the COM object does when it fires: calls every advised sink.</summary>
        Public Sub Fire(Of TEvents)(call_ As Action(Of TEvents))
            ' ToList takes a copy, so a sink that unadvises while handling the event does not
            ' change the dictionary being walked.
            For Each sink In Sinks.Values.ToList()
                ' A sink that does not implement TEvents makes DirectCast throw
                ' InvalidCastException.
                call_(DirectCast(sink, TEvents))
            Next
        End Sub

        Public Sub EnumConnectionPoints(ByRef ppEnum As IEnumConnectionPoints) Implements IConnectionPointContainer.EnumConnectionPoints
            Throw New NotSupportedException()
        End Sub

        Public Sub GetConnectionInterface(ByRef pIID As Guid) Implements IConnectionPoint.GetConnectionInterface
            Throw New NotSupportedException()
        End Sub

        Public Sub GetConnectionPointContainer(ByRef ppCPC As IConnectionPointContainer) Implements IConnectionPoint.GetConnectionPointContainer
            Throw New NotSupportedException()
        End Sub

        Public Sub EnumConnections(ByRef ppEnum As IEnumConnections) Implements IConnectionPoint.EnumConnections
            Throw New NotSupportedException()
        End Sub
    End Class

    <Fact>
    Public Sub EventFiredThroughConnectionPointReachesHandler()
        Dim cp As New StandInConnectionPoint()
        Dim client As IwclClientXEvents_Event = New IwclClientXEvents_EventProvider(cp)
        Dim got As Integer = -1
        ' got starts at -1, so the check against 45 fails unless the handler really ran.
        AddHandler client.OnConnect, Sub(err) got = err

        Assert.Equal(GetType(IwclClientXEvents).GUID, cp.AskedFor)
        cp.Fire(Of IwclClientXEvents)(Sub(s) s.OnConnect(45))
        Assert.Equal(45, got)
    End Sub

    <Fact>
    Public Sub RemoveHandlerUnadvisesOnlyItsSink()
        Dim cp As New StandInConnectionPoint()
        Dim client As IwclClientXEvents_Event = New IwclClientXEvents_EventProvider(cp)
        Dim calls As New List(Of String)
        Dim first As IwclClientXEvents_OnConnectEventHandler = Sub(err) calls.Add("first")
        AddHandler client.OnConnect, first
        AddHandler client.OnConnect, Sub(err) calls.Add("second")

        ' Only cookie 1, advised for first, is unadvised; the second handler's cookie 2 stays in
        ' Sinks, so the fire below reaches just "second".
        RemoveHandler client.OnConnect, first
        Assert.Equal({1}, cp.Unadvised)
        cp.Fire(Of IwclClientXEvents)(Sub(s) s.OnConnect(0))
        Assert.Equal({"second"}, calls)
    End Sub

    ''' <summary>
    ''' Dispose lets go of every sink, through the provider's own Finalize (client) or, where Dispose
    ''' reaches it by reflection, its destructor (Bluetooth discovery).
    ''' </summary>
    <Fact>
    Public Sub DisposeUnadvisesEverySink()
        Dim cp As New StandInConnectionPoint()
        Dim client As IwclClientXEvents_Event = New IwclClientXEvents_EventProvider(cp)
        Dim calls As Integer = 0
        AddHandler client.OnConnect, Sub(err) calls += 1
        AddHandler client.OnDisconnect, Sub() calls += 1
        ' Both sinks are unadvised in the order they were added, giving cookies 1 and 2.
        DirectCast(client, IDisposable).Dispose()
        Assert.Equal({1, 2}, cp.Unadvised)
        ' No sink is left to call, so calls stays 0; the one shared counter is checked at the end
        ' for both providers.
        cp.Fire(Of IwclClientXEvents)(Sub(s) s.OnConnect(0))

        Dim cp2 As New StandInConnectionPoint()
        Dim discovery As IwclBluetoothDiscoveryXEvents_Event = New IwclBluetoothDiscoveryXEvents_EventProvider(cp2)
        AddHandler discovery.OnDiscoveryStarted, Sub(radio) calls += 1
        AddHandler discovery.OnDiscoveryComplete, Sub(radio, devices) calls += 1
        DirectCast(discovery, IDisposable).Dispose()
        Assert.Equal({1, 2}, cp2.Unadvised)
        ' Passing Nothing as the radio is enough, since no advised sink remains to receive it.
        cp2.Fire(Of IwclBluetoothDiscoveryXEvents)(Sub(s) s.OnDiscoveryStarted(Nothing))
        Assert.Equal(0, calls)
    End Sub
End Class
