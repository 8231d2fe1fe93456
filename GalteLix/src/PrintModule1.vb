' Reads a Windows printer's level-2 description through the spooler API and returns it as a
' managed structure. GetPrinterInfo opens a handle by printer name, asks GetPrinter for the byte
' count it needs, allocates that much unmanaged memory, fills it with a second GetPrinter call and
' copies the block into PRINTER_INFO_2. Once the handle is open, the handle and the buffer are
' released in a Finally block whatever happens. Errors are shown in a message box rather than
' passed to the caller.
Imports System.Runtime.InteropServices
Imports System.Text
Module PrintModule1
    ''' <summary>
    ''' Field order and types follow the native PRINTER_INFO_2 record, since PtrToStructure copies
    ''' it field by field in sequence; CharSet.Auto matches the Auto declarations below, so strings
    ''' are read with the same character width the API writes.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, _
      CharSet:=CharSet.Auto)> _
    Public Structure PRINTER_INFO_2
        Public pServerName As String
        Public pPrinterName As String
        Public pShareName As String
        Public pPortName As String
        Public pDriverName As String
        Public pComment As String
        Public pLocation As String
        Public pDevMode As IntPtr
        Public pSepFile As String
        Public pPrintProcessor As String
        Public pDatatype As String
        Public pParameters As String
        Public pSecurityDescriptor As IntPtr
        Public Attributes As Int32
        Public Priority As Int32
        Public DefaultPriority As Int32
        Public StartTime As Int32
        Public UntilTime As Int32
        Public Status As Int32
        Public cJobs As Int32
        Public AveragePPM As Int32
    End Structure
    Private Declare Auto Function OpenPrinter Lib "winspool.drv" ( _
      ByVal pPrinterName As String, _
      ByRef hPrinter As IntPtr, _
      ByVal pDefault As IntPtr) As Boolean
    Private Declare Auto Function ClosePrinter Lib "winspool.drv" ( _
      ByVal hPrinter As IntPtr) As Boolean
    Private Declare Auto Function GetPrinter Lib "winspool.drv" ( _
      ByVal hPrinter As IntPtr, _
      ByVal dwLevel As Int32, _
      ByVal pPrinter As IntPtr, _
      ByVal cbBuf As Int32, _
      ByRef pcbNeeded As Int32) As Boolean

    Private mstrInfo As StringBuilder
    ''' <summary>
    ''' On any failure the message box is shown and the function ends without reaching Return, so
    ''' the caller receives a default structure whose strings are Nothing and whose numbers are
    ''' zero.
    ''' </summary>
    Public Function GetPrinterInfo( _
      ByVal sName As String) As PRINTER_INFO_2

        Dim hPrinter As IntPtr = IntPtr.Zero
        Dim pPrinterInfo As IntPtr = IntPtr.Zero
        Dim size As Int32 = (-1)
        Dim ret_size As Int32 = (-1)

        Try

            ' First get the hPrinter. 
            If (Not OpenPrinter(sName, hPrinter, IntPtr.Zero)) Then
                Marshal.ThrowExceptionForHR(
                  Marshal.GetHRForLastWin32Error())
            End If

            Try

                ' Pass zero to get the size of the printer info structure.
                ' This call will fail, but return the needed size.
                GetPrinter(hPrinter, 2, IntPtr.Zero, 0, size)

                ' Allocate the needed space for the returned structure.
                pPrinterInfo = Marshal.AllocHGlobal(size)
                ' ret_size passes the buffer length in, while size receives the needed count again
                ' from the second call.
                ret_size = size

                ' Get the information.
                If (Not GetPrinter(hPrinter, 2,
                  pPrinterInfo, ret_size, size)) Then
                    Marshal.ThrowExceptionForHR(
                      Marshal.GetHRForLastWin32Error())
                End If

                ' Marshall the returned block to the structure.
                ' Return the structure to the caller.
                Return CType(Marshal.PtrToStructure(
                  pPrinterInfo, GetType(PRINTER_INFO_2)),
                  PRINTER_INFO_2)

            Catch Excp As Exception
                MessageBox.Show(Excp.Message, "Error", MessageBoxButtons.OK)
            Finally

                ' Always close the printer handle when done.
                ClosePrinter(hPrinter)

                ' Free the allocated global memory.
                Marshal.FreeHGlobal(pPrinterInfo)

            End Try

        Catch Excp As Exception
            MessageBox.Show(Excp.Message, "Error", MessageBoxButtons.OK)

        End Try

    End Function

End Module
