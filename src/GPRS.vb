' Wraps the Windows CE RAS API in coredll.dll to list and hang up the device's dial-up
' connections, and adds a helper that fires a throwaway web request. GetAllConnections builds a
' RASCONN buffer, lets RasEnumConnections report the byte size it needs, retries once with a
' larger buffer and returns the filled array. CloseAllConnections passes every handle in that
' array to RasHangUp. All members are Shared and keep no state between calls.
Imports System.Runtime.InteropServices
Imports System.Net

Friend Class GPRS
    ''' <summary>
    ''' Mirrors the native RASCONN layout field for field; the entry name is marshalled inline as a
    ''' fixed buffer of RAS_MaxEntryName + 1 (21) characters, so changing that constant changes the
    ''' structure size the API checks through dwSize.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Auto)> _
    Structure RASCONN
        Dim dwSize As Int32
        Dim hrasconn As IntPtr
        <MarshalAs(UnmanagedType.ByValTStr, _
        SizeConst:=RAS_MaxEntryName + 1)> Dim szEntryName As String
    End Structure
    ' Constants
    Private Const SUCCESS As Integer = 0
    Private Const ERROR_NOT_ENOUGH_MEMORY As Integer = 8
    Private Const RASBASE As Integer = 600
    ''' <summary>
    ''' Works out to 603 and ERROR_INVALID_SIZE to 632.
    ''' </summary>
    Private Const ERROR_BUFFER_TOO_SMALL As Integer = RASBASE + 3
    Private Const ERROR_INVALID_SIZE As Integer = RASBASE + 32
    Private Const RAS_MaxEntryName As Integer = 20
    ' Functions
    <System.Runtime.InteropServices.DllImport("coredll.dll", _
    EntryPoint:="RasEnumConnections", CharSet:=CharSet.Auto, _
    SetLastError:=True)> _
    Private Shared Function RasEnumConnections( _
    <[In]()> <Out()> _
    ByVal rasconn() As RASCONN, _
    <[In]()> <Out()> ByRef cb As Int32, _
    <Out()> ByRef connections As Int32) _
    As UInteger
    End Function

    <System.Runtime.InteropServices.DllImport("coredll.dll", _
    EntryPoint:="RasHangUp")> _
    Private Shared Function RasHangUp( _
    ByVal pRasConn As IntPtr) As UInteger
    End Function
    ''' <summary>
    ''' Retrieves all active connections.
    ''' </summary>
    ''' <returns>An array of RASCONN structs with retrieved connections.</returns>
    Public Shared Function GetAllConnections() As RASCONN()
        Dim cb As Integer = 0
        Dim connectionCount As Integer = 0
        ' Upper bound 1 gives two elements, and dummyConnections starts as this same array, so if
        ' the first call succeeds this array is what gets returned.
        Dim connectionArray(1) As RASCONN
        Dim returnValue As UInteger
        Dim dummyConnections() As RASCONN = connectionArray
        ' initialize first entry only to set its dwSize
        connectionArray(0).dwSize = _
        System.Runtime.InteropServices.Marshal.SizeOf(GetType(RASCONN))
        ' cb is counted in bytes, so the first call offers room for only one entry even though the
        ' array holds two.
        cb = connectionArray(0).dwSize
        returnValue = RasEnumConnections(connectionArray, cb, _
        connectionCount)
        If returnValue = ERROR_INVALID_SIZE Then
            Throw New Exception("RAS: RASCONN data structure has invalid format")
        End If
        ' cb now holds the bytes required; ReDim takes an upper bound, so when cb equals three
        ' structure sizes the new array has four elements, and copying element 0 carries its
        ' dwSize into the new buffer.
        If returnValue = ERROR_BUFFER_TOO_SMALL AndAlso cb <> 0 Then
            ' recall the method with proper buffer size
            ReDim dummyConnections( _
            CInt(cb / System.Runtime.InteropServices.Marshal. _
            SizeOf(GetType(RASCONN))))
            dummyConnections(0) = connectionArray(0)
            returnValue = RasEnumConnections(dummyConnections, _
            cb, connectionCount)
        End If
        If returnValue <> SUCCESS Then
            Throw New Exception("RAS returns error: " & returnValue)
        End If
        ' Guards against a reported count larger than the buffer actually passed.
        If connectionCount > dummyConnections.Length Then
            Throw New Exception _
            ("RAS: error retrieving correct connection count")
        End If
        ' With no connections, one default element whose handle is IntPtr.Zero is returned;
        ' otherwise the array can hold more elements than connectionCount, the extras left as
        ' passed in.
        If connectionCount = 0 Then
            ReDim connectionArray(0)
        Else
            connectionArray = dummyConnections
        End If
        Return connectionArray
    End Function
    ''' <summary>
    ''' Closes all active connections.
    ''' </summary>
    Public Shared Sub CloseAllConnections()
        Dim ConnectionArray() As RASCONN = GetAllConnections()
        Dim i As Integer = 0
        ' Hangs up every element, including zero-handle filler entries, and ignores RasHangUp's
        ' result.
        Do While i < ConnectionArray.Length
            RasHangUp(ConnectionArray(i).hrasconn)
            i += 1
        Loop
    End Sub
    Public Shared Sub OpenConnection()
        ' The response and any exception are discarded, so the call returns normally whether or
        ' not the request succeeds.
        Try
            Dim myWebRequest As WebRequest = WebRequest.Create("http://0.0.0.0")
            myWebRequest.GetResponse()
        Catch
        End Try
    End Sub

End Class
