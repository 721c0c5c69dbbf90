Imports System.Management
Imports System.Net
Imports System.Net.NetworkInformation

''' <summary>
''' State shared by the forms: the trial lock, the chosen language, the captured images and the
''' parameters of the trial dates' encryption.
''' </summary>
Module ModGlobal

    ''' <summary>Set by FormActivation when the trial has expired or the date was turned back.</summary>
    Public lock As Boolean = False
    ''' <summary>False, so FormMain shows the activation and trial screen at every start.</summary>
    Public LoadCheck As Boolean = False
    ''' <summary>The language chosen on the trial screen: "" for English, "DA" for Danish.</summary>
    Public Language As String = ""
    ''' <summary>The current culture of the main screen: "" or "da".</summary>
    Public LangString As String = ""
    Public parameterLanguage As String = ""
    ''' <summary>True when the map labels show the identifiers only.</summary>
    Public IsOnlyID As Boolean = False
    Public fromTrend As Boolean = False

    ''' <summary>The screen taken by the Capture button, shown by frmCapture.</summary>
    Public captureImage As Image
    ''' <summary>Bitmap handle of the region taken by Capture Map, shown by FormViewer.</summary>
    Public hImage As IntPtr = IntPtr.Zero
    ''' <summary>The region Capture Map takes: the whole primary screen.</summary>
    Public rc As Rectangle = Screen.PrimaryScreen.Bounds

    ' Parameters of the encryption of the trial dates kept in the registry.
    Public passPhrase As String = "Pas5pr@se"
    Public saltValue As String = "s@1tValue"
    Public hashAlgorithm As String = "SHA1"
    Public passwordIterations As Integer = 2
    Public initVector As String = "@1B2c3D4e5F6g7H8"
    Public keySize As Integer = 256

    ' The machine's own values, read by FormActivation.btnActive_Click.
    Public CombineText As String = ""
    Public cipherText As String = ""
    Public HddNo As String = ""
    Public MacAdd As String = ""
    Public IPAdd As String = ""
    Public ProcNo As String = ""
    Public PCName As String = ""

    ''' <summary>
    ''' Returns a bitmap handle holding the screen inside region; the caller frees it with
    ''' ScreenSnaperHelper.DeleteObject.
    ''' </summary>
    Public Function GetRegionImage(ByVal region As Rectangle) As IntPtr
        Using bmp As New Bitmap(region.Width, region.Height)
            Using g As Graphics = Graphics.FromImage(bmp)
                ' Windows copies nothing for a part off the screen; X11 refuses the whole copy.
                Dim part As Rectangle = Rectangle.Intersect(region, Screen.PrimaryScreen.Bounds)
                If Not part.IsEmpty Then g.CopyFromScreen(part.Location, New Point(part.X - region.X, part.Y - region.Y), part.Size)
            End Using
            Return bmp.GetHbitmap()
        End Using
    End Function

    ''' <summary>Reads the serial number of the first disk drive into HddNo.</summary>
    Public Sub getSerialKey()
        HddNo = ReadWmi("SELECT SerialNumber FROM Win32_DiskDrive", "SerialNumber")
    End Sub

    ''' <summary>Reads the MAC address of the first network card that has one into MacAdd.</summary>
    Public Sub getMACAdd()
        MacAdd = ""
        For Each nic As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
            Dim mac As String = nic.GetPhysicalAddress().ToString()
            If mac <> "" AndAlso nic.NetworkInterfaceType <> NetworkInterfaceType.Loopback Then
                MacAdd = mac
                Exit For
            End If
        Next
    End Sub

    ''' <summary>Reads the processor id into ProcNo.</summary>
    Public Sub getProcessorNo()
        ProcNo = ReadWmi("SELECT ProcessorId FROM Win32_Processor", "ProcessorId")
    End Sub

    ''' <summary>Reads the machine name into PCName and its first IPv4 address into IPAdd.</summary>
    Public Sub getIPAddressPC()
        PCName = Dns.GetHostName()
        IPAdd = ""
        For Each address As IPAddress In Dns.GetHostAddresses(PCName)
            If address.AddressFamily = Sockets.AddressFamily.InterNetwork Then
                IPAdd = address.ToString()
                Exit For
            End If
        Next
    End Sub

    Private Function ReadWmi(ByVal query As String, ByVal field As String) As String
        Using searcher As New ManagementObjectSearcher(query)
            For Each item As ManagementObject In searcher.Get()
                If item(field) IsNot Nothing Then Return item(field).ToString().Trim()
            Next
        End Using
        Return ""
    End Function

End Module
