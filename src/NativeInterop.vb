' Declares value structures and callback delegate signatures for exchanging data with native code;
' the module has no methods of its own. Structures use the default sequential layout, so field
' order is the native field order, and several nest others, such as PlacementBounds inside
' WindowPlacement, DisplayMonitor and MonitorCollection.
Imports System.Runtime.InteropServices

Public Module NativeInterop

    Public Structure PointCoords
        Public X As Integer
        Public Y As Integer
    End Structure

    Public Structure SizeCoords
        Public Width As Integer
        Public Height As Integer
    End Structure

    Public Structure PlacementBounds
        Public Origin As PointCoords
        Public Extent As SizeCoords
    End Structure

    Public Structure IntRange
        Public Start As Integer
        Public [End] As Integer
    End Structure

    Public Structure DeviceMetrics
        Public Id As Integer
        Public Index As Integer
        Public Count As Integer
        Public Offset As Integer
        Public Length As Integer
        Public Status As Integer
        Public Reserved As Integer
    End Structure

    ''' <summary>
    ''' These delegates return Long, which is 64 bits in Visual Basic, and pass handles and data as
    ''' pointer-sized IntPtr values.
    ''' </summary>
    Public Delegate Function HandleProc(ByVal handle As IntPtr) As Long
    Public Delegate Function PaintProc(ByVal x As Integer, ByVal y As Integer, ByVal flags As Integer, ByVal data As IntPtr) As Long
    Public Delegate Function RefBoolProc(ByVal code As Integer, ByVal data As IntPtr, ByRef handled As Boolean) As Long
    Public Delegate Function PairProc(ByVal code As Integer, ByVal first As IntPtr, ByVal second As IntPtr) As Long
    Public Delegate Function TripleProc(ByVal code As Integer, ByVal value As Integer, ByVal data As IntPtr) As Long

    Public Structure NameEntry
        ''' <summary>
        ''' ByValTStr embeds a fixed 256-character buffer in the structure; with the default ANSI
        ''' character set, longer strings are cut to 255 characters plus a terminator when
        ''' marshaled.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=256)>
        Public Title As String
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=256)>
        Public ClassName As String
        Public Id As Integer
    End Structure

    Public Structure ProcessInfo
        Public Left As Integer
        Public Top As Integer
        ''' <summary>
        ''' Long fields are 64 bits, so Size and Offset each take eight bytes in the native layout.
        ''' </summary>
        Public Size As Long
        Public Offset As Long
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=256)>
        Public Label As String
    End Structure

    Public Structure TitleBuffer
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=256)>
        Public Text As String
    End Structure

    Public Structure WindowPlacement
        Public Left As Integer
        Public Top As Integer
        Public Right As Integer
        Public Bottom As Integer
        Public Placement As PlacementBounds
        Public ShowCmd As Integer
        Public Flags As Integer
    End Structure

    Public Structure ProcessEntry
        Public Handle As Integer
        ''' <summary>
        ''' Boolean fields marshal by default as a four-byte Win32 BOOL, not a single byte.
        ''' </summary>
        Public Visible As Boolean
        Public Width As Integer
        Public Height As Integer
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=256)>
        Public Caption As String
        Public Style As Integer
        Public ExStyle As Integer
    End Structure

    Public Structure HandleRecord
        Public Index As Integer
        Public Pointer As IntPtr
        Public Length As Integer
    End Structure

    Public Structure ColorTable
        Public Count As Integer
        Public Rows As Integer
        Public Columns As Integer
        ''' <summary>
        ''' ByValArray embeds 128 integers inline; an array shorter than that cannot be marshaled to
        ''' native memory.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=128)>
        Public Palette As Integer()
    End Structure

    Public Structure SystemMetrics
        Public Day As Integer
        Public Month As Integer
        Public Year As Integer
        Public Hour As Integer
        Public Minute As Integer
        Public Second As Integer
    End Structure

    Public Structure DisplayMonitor
        Public Left As Integer
        Public Top As Integer
        Public Bounds As PlacementBounds
        Public Flags As Integer
    End Structure

    Public Structure MonitorCollection
        Public Area As PlacementBounds
        Public Count As Integer
        ''' <summary>
        ''' Embeds 128 DisplayMonitor records inline, each with its own nested PlacementBounds, so
        ''' the structure has a large fixed size.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=128)>
        Public Items As DisplayMonitor()
    End Structure

    Public Structure ResultFlag
        Public Width As Integer
        Public Height As Integer
        Public Enabled As Boolean
    End Structure

    Public Structure VolumeEntry
        Public Id As Integer
        Public Size As Integer
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=32)>
        Public Name As String
        ''' <summary>
        ''' A one-byte inline array; native data past the first byte is not carried by this field.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)>
        Public Data As Byte()
    End Structure

End Module
