' Builds the Help form's Technical Info. tab from live runtime data. SetTechInfo loads a
' caller-supplied template into rtbTechnicalInformation. It then replaces each caret-delimited
' token with a value read from Now, My.Application or My.Computer, covering clock, application
' path and memory, OS, folders, keyboard, mouse, network, serial ports and screen. Afterwards it
' reads the same sources again to fill the matching labels, so values that change between reads,
' such as free memory or key states, can differ slightly between the text box and the labels.
' Memory figures go through the class's FormatByteSize helper.
Imports System
Imports System.Resources
Imports System.Runtime.Serialization.Formatters.Binary

Imports ExtRTB.AdvRTB
Imports Microsoft.VisualBasic

Partial Public Class Help
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

#Region "Part 11 - Info Tab (Technical Info.)"

#Region "SetInfo - Sub() - Sets the text on the Help Info. screen boxes 'Tech Info.' and 'Library Classes'"

#Region "TechInfo"

    ''' <summary>
    ''' Each Replace reads and rewrites the whole Text, so every occurrence of a token is replaced.
    ''' A token missing from infoTxt leaves the text unchanged, and the only effects are on the text
    ''' box and the labels.
    ''' </summary>
    Private Sub SetTechInfo(ByVal infoTxt As String)

        ' Set Tech Info tab
        ' ====================================================================
        With rtbTechnicalInformation
            ' A monospaced font gives every character the same width, so any space-padded columns
            ' in the template line up.
            .Font = New Font("Courier New", 10)


            ' The raw template must be in place first, because every following Replace works on
            ' the current Text.
            .Text = infoTxt

            ' Generic
            .Text = Replace(.Text, "^Hour^", Now.Hour)
            ' Hour and Minute are Integers converted implicitly to strings with no zero padding,
            ' so minute 5 appears as "5", not "05".
            .Text = Replace(.Text, "^Minute^", Now.Minute)
            .Text = Replace(.Text, "^Day^", Now.Day.ToString)
            .Text = Replace(.Text, "^Month^", Now.Month.ToString)
            .Text = Replace(.Text, "^Year^", Now.Year.ToString)

            ' FileSystem
            Dim techDrive As System.IO.DriveInfo
            Dim techDriveList As String = String.Empty
            Dim techDriveListS As String

            ' The same version string is used again later for lblUCVersion.
            .Text = Replace(.Text, "^DieCUUC^", AppUtilities.GetVersionString())

            .Text = Replace(.Text, "^DieCUUaPP^", My.Application.Info.DirectoryPath)
            ' Working set is shown as a raw byte count, unlike the memory values below that go
            ' through FormatByteSize.
            .Text = Replace(.Text, "^DieCUUaPWDP^", My.Application.Info.WorkingSet.ToString)

            ' My.Computer.Name is the machine name, even though the token and the later label
            ' suggest an OS name.
            .Text = Replace(.Text, "^DieAaCaSNn^", My.Computer.Name)
            .Text = Replace(.Text, "^DieAaCaSOFNn^", My.Computer.Info.OSFullName)
            .Text = Replace(.Text, "^DieAaCaSAPMn^", FormatByteSize(My.Computer.Info.AvailablePhysicalMemory))
            .Text = Replace(.Text, "^DieAaCaSAVMn^", FormatByteSize(My.Computer.Info.AvailableVirtualMemory.ToString))
            .Text = Replace(.Text, "^DieAaCaSTPMn^", FormatByteSize(My.Computer.Info.TotalPhysicalMemory.ToString))
            .Text = Replace(.Text, "^DieAaCaSTVMn^", FormatByteSize(My.Computer.Info.TotalVirtualMemory.ToString))
            .Text = Replace(.Text, "^DieAaCaSOPn^", My.Computer.Info.OSPlatform)
            .Text = Replace(.Text, "^DieAaCaSOVn^", My.Computer.Info.OSVersion)
            .Text = Replace(.Text, "^DieAaCaSIUICn^", My.Computer.Info.InstalledUICulture.Name)

            ' The time is built without padding: hour 9 and minute 5 give "9:5". The date that
            ' follows is day/month/year, also unpadded.
            .Text = Replace(.Text, "^DieAaCaSTIMEn^", Now.Hour & ":" & Now.Minute)
            .Text = Replace(.Text, "^DieAaCaSDATEn^", Now.Day.ToString & "/" & Now.Month.ToString & "/" & Now.Year.ToString)

            .Text = Replace(.Text, "^DieAaCaSCDn^", My.Computer.FileSystem.CurrentDirectory)
            .Text = Replace(.Text, "^DieAaCaSDCn^", My.Computer.FileSystem.Drives.Count.ToString)
            ' Each drive name gets ", " appended, and the trailing separator is trimmed
            ' afterwards. For example, drives "C:\" and "D:\" build "C:\, D:\, ", which trims to
            ' "C:\, D:\". With no drives the result stays an empty string.
            For Each techDrive In My.Computer.FileSystem.Drives
                techDriveList = techDriveList & techDrive.Name & ", "
            Next
            techDriveListS = techDriveList.TrimEnd(","c, " "c)
            .Text = Replace(.Text, "^DieAaCaSDLn^", techDriveListS)

            ' Special folder paths are resolved for the user running the program at the moment
            ' this method is called.
            .Text = Replace(.Text, "^DieAaCaSFaSDp_AUADaP^", My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData)
            .Text = Replace(.Text, "^DieAaCaSFaSDp_CUADaP^", My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData)
            .Text = Replace(.Text, "^DieAaCaSFaSDp_DktpPt^", My.Computer.FileSystem.SpecialDirectories.Desktop)
            .Text = Replace(.Text, "^DieAaCaSFaSDp_M1DPt^", My.Computer.FileSystem.SpecialDirectories.MyDocuments)
            .Text = Replace(.Text, "^DieAaCaSFaSDp_PrFPt^", My.Computer.FileSystem.SpecialDirectories.ProgramFiles)
            .Text = Replace(.Text, "^DieAaCaSFaSDp_Prgms^", My.Computer.FileSystem.SpecialDirectories.Programs)
            .Text = Replace(.Text, "^DieAaCaSFaSDp_Temp^", My.Computer.FileSystem.SpecialDirectories.Temp)

            ' Keyboard
            .Text = Replace(.Text, "^DieAaCaSKn_IAKy^", My.Computer.Keyboard.AltKeyDown.ToString)
            ' Key states are sampled when this line runs. Holding Ctrl while the tab is being
            ' filled therefore shows "True".
            .Text = Replace(.Text, "^DieAaCaSKn_ICKy^", My.Computer.Keyboard.CtrlKeyDown.ToString)
            .Text = Replace(.Text, "^DieAaCaSKn_ISKy^", My.Computer.Keyboard.ShiftKeyDown.ToString)
            .Text = Replace(.Text, "^DieAaCaSKn_CPLk_Y^", My.Computer.Keyboard.CapsLock.ToString)
            .Text = Replace(.Text, "^DieAaCaSKn_NMLk_Y^", My.Computer.Keyboard.NumLock.ToString)
            .Text = Replace(.Text, "^DieAaCaSKn_Scrllk_Y^", My.Computer.Keyboard.ScrollLock.ToString)


            ' Mouse
            .Text = Replace(.Text, "^DieAaCaSM^ouse_BISPt", My.Computer.Mouse.ButtonsSwapped.ToString)
            .Text = Replace(.Text, "^DieAaCaSM^ouse_HWtY^", My.Computer.Mouse.WheelExists.ToString)
            .Text = Replace(.Text, "^DieAaCaSM^ouse_WSLl^", My.Computer.Mouse.WheelScrollLines.ToString)

            ' Network
            .Text = Replace(.Text, "^DieAaCaSNtk_iA^", My.Computer.Network.IsAvailable.ToString)
            ' Ports
            .Text = Replace(.Text, "^DieAaCaSPts_cNt^", My.Computer.Ports.SerialPortNames.Count.ToString)
            ' The serial port names are joined with the same append-then-trim pattern as the drive
            ' list. With no ports, the count token becomes "0" and this list becomes empty.
            Dim techPortNames As String = String.Empty
            Dim techPortNamesS As String
            For Each portName As String In My.Computer.Ports.SerialPortNames
                techPortNames = techPortNames & portName & ", "
            Next
            techPortNamesS = techPortNames.TrimEnd(","c, " "c)
            .Text = Replace(.Text, "^DieAaCaSPts_snNo^", techPortNamesS)
            ' Screen
            .Text = Replace(.Text, "^DieAaCaSSn_BPkl^", My.Computer.Screen.BitsPerPixel.ToString)
            ' My.Computer.Screen is the primary screen. Bounds.Bottom and Right are Top+Height and
            ' Left+Width, so a 1920x1080 screen at the origin gives Right 1920 and Bottom 1080.
            .Text = Replace(.Text, "^DieAaCaSSn_BdnT^", My.Computer.Screen.Bounds.Top.ToString)
            .Text = Replace(.Text, "^DieAaCaSSn_BdnB^", My.Computer.Screen.Bounds.Bottom.ToString)
            .Text = Replace(.Text, "^DieAaCaSSn_BdnL^", My.Computer.Screen.Bounds.Left.ToString)
            .Text = Replace(.Text, "^DieAaCaSSn_BdnR^", My.Computer.Screen.Bounds.Right.ToString)
            ' Because the screen read here is the primary one, this token is filled with "True".
            .Text = Replace(.Text, "^DieAaCaSSn_Psry^", My.Computer.Screen.Primary.ToString)
            ' The working area excludes docked bars such as the taskbar. Its X and Y equal its
            ' Left and Top.
            .Text = Replace(.Text, "^DieAaCaSSgn_WAnT^", My.Computer.Screen.WorkingArea.Top.ToString)
            .Text = Replace(.Text, "^DieAaCaSSgn_WAnB^", My.Computer.Screen.WorkingArea.Bottom.ToString)
            .Text = Replace(.Text, "^DieAaCaSSgn_WAnL^", My.Computer.Screen.WorkingArea.Left.ToString)
            .Text = Replace(.Text, "^DieAaCaSSgn_WAnR^", My.Computer.Screen.WorkingArea.Right.ToString)
            .Text = Replace(.Text, "^DieAaCaSSgn_WAnX^", My.Computer.Screen.WorkingArea.X.ToString)
            .Text = Replace(.Text, "^DieAaCaSSgn_WAnY^", My.Computer.Screen.WorkingArea.Y.ToString)
            .Text = Replace(.Text, "^DieAaCaSSgn_WAnH^", My.Computer.Screen.WorkingArea.Height.ToString)
            .Text = Replace(.Text, "^DieAaCaSSgn_WAnW^", My.Computer.Screen.WorkingArea.Width.ToString)
            ' IsEmpty is True only when X, Y, Width and Height are all zero.
            .Text = Replace(.Text, "^DieAaCaSSgn_WAnIE^", My.Computer.Screen.WorkingArea.IsEmpty.ToString)
        End With

        ' Fill in controls
        ' ====================================================================

        Me.lblCompiledOn.Text = String.Format(My.Resources.infoLblCompiledOn, _
                                              CStr(Now.Hour), CStr(Now.Minute), Now.Day, Now.Month, Now.Year)
        ' lblCompiledOn, set just before, is formatted from the clock at call time. It passes
        ' hour, minute, day, month and year as arguments 0 to 4 of the resource string
        ' infoLblCompiledOn.
        Me.lblUCVersion.Text = AppUtilities.GetVersionString()

        ' From here every value is read again rather than taken from the text box, so each label
        ' reflects its own read.
        Me.lblDirPath.Text = My.Application.Info.DirectoryPath
        Me.lblWorkingSet.Text = My.Application.Info.WorkingSet.ToString

        Me.lblOSName.Text = My.Computer.Name
        Me.lblOSFullName.Text = My.Computer.Info.OSFullName
        ' All four memory labels pass the numeric value straight to FormatByteSize.
        Me.lblAPM.Text = FormatByteSize(My.Computer.Info.AvailablePhysicalMemory)
        Me.lblAVM.Text = FormatByteSize(My.Computer.Info.AvailableVirtualMemory)
        Me.lblTPM.Text = FormatByteSize(My.Computer.Info.TotalPhysicalMemory)
        Me.lblTVM.Text = FormatByteSize(My.Computer.Info.TotalVirtualMemory)
        Me.lblPlatform.Text = My.Computer.Info.OSPlatform
        Me.lblVersion.Text = My.Computer.Info.OSVersion
        Me.lblLanguage.Text = My.Computer.Info.InstalledUICulture.Name
        ' This uses the same unpadded time format as the text box, so both show "9:5" for 9:05.
        Me.lblTime.Text = Now.Hour & ":" & Now.Minute
        Me.lblDate.Text = Now.Day.ToString & "/" & Now.Month.ToString & "/" & Now.Year.ToString

        Me.lblCurrentDir.Text = My.Computer.FileSystem.CurrentDirectory
        ' The count comes from the same Drives collection that is enumerated just below, read
        ' separately.
        Me.lblDriveCount.Text = My.Computer.FileSystem.Drives.Count.ToString

        Dim dInf As System.IO.DriveInfo
        Dim dInfList As String = String.Empty
        Dim dInfListS As String
        ' This rebuilds the drive list for the label with the same join and TrimEnd, removing only
        ' trailing commas and spaces.
        For Each dInf In My.Computer.FileSystem.Drives
            dInfList = dInfList & dInf.Name & ", "
        Next
        dInfListS = dInfList.TrimEnd(","c, " "c)
        Me.lblDriveNames.Text = dInfListS

        ' The folder labels receive full paths, which may be longer than the label can show.
        Me.lblAUAD.Text = My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData
        Me.lblCUAD.Text = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData
        Me.lblDesktop.Text = My.Computer.FileSystem.SpecialDirectories.Desktop
        Me.lblMyDocs.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Me.lblProgramFiles.Text = My.Computer.FileSystem.SpecialDirectories.ProgramFiles
        Me.lblPrograms.Text = My.Computer.FileSystem.SpecialDirectories.Programs
        Me.lblTemp.Text = My.Computer.FileSystem.SpecialDirectories.Temp


        ' Keyboard
        Me.lblAltDown.Text = My.Computer.Keyboard.AltKeyDown.ToString
        ' These states are re-sampled here, so they may differ from the text box if a key changed
        ' in between.
        Me.lblCtrlDown.Text = My.Computer.Keyboard.CtrlKeyDown.ToString
        Me.lblShiftDown.Text = My.Computer.Keyboard.ShiftKeyDown.ToString

        ' Lock keys report their toggle state rather than whether the key is being held.
        Me.lblCapsLock.Text = My.Computer.Keyboard.CapsLock.ToString
        Me.lblNumLock.Text = My.Computer.Keyboard.NumLock.ToString
        Me.lblScrollLock.Text = My.Computer.Keyboard.ScrollLock.ToString


        ' Mouse
        Me.lblButtonsSwapped.Text = My.Computer.Mouse.ButtonsSwapped.ToString
        ' WheelExists and WheelScrollLines come from system mouse settings at call time.
        Me.lblWheelExists.Text = My.Computer.Mouse.WheelExists.ToString
        Me.lblWheelScrollLines.Text = My.Computer.Mouse.WheelScrollLines.ToString

        ' Network
        Me.lblNetworkAvailable.Text = My.Computer.Network.IsAvailable.ToString
        ' Ports
        Me.lblPortCount.Text = My.Computer.Ports.SerialPortNames.Count.ToString
        ' Port names are joined for lblPortNames the same way as in the text box pass.
        Dim portNames As String = String.Empty
        Dim portNamesS As String
        For Each portName As String In My.Computer.Ports.SerialPortNames
            portNames = portNames & portName & ", "
        Next
        portNamesS = portNames.TrimEnd(","c, " "c)
        lblPortNames.Text = portNamesS

        ' Screen
        Me.lblBitsPerPixel.Text = My.Computer.Screen.BitsPerPixel.ToString

        ' These are the full-screen bounds, including the area the working area leaves out.
        Me.lblTopBound.Text = My.Computer.Screen.Bounds.Top.ToString
        Me.lblBottomBound.Text = My.Computer.Screen.Bounds.Bottom.ToString
        Me.lblLeftBound.Text = My.Computer.Screen.Bounds.Left.ToString
        Me.lblRightBound.Text = My.Computer.Screen.Bounds.Right.ToString

        ' For the primary screen this label shows "True".
        Me.lblPrimary.Text = My.Computer.Screen.Primary.ToString()

        ' The working area values can be smaller than the bounds above when bars are docked.
        Me.lblTop.Text = My.Computer.Screen.WorkingArea.Top.ToString
        Me.lblBottom.Text = My.Computer.Screen.WorkingArea.Bottom.ToString
        Me.lblLeft.Text = My.Computer.Screen.WorkingArea.Left.ToString
        Me.lblRight.Text = My.Computer.Screen.WorkingArea.Right.ToString
        Me.lblX.Text = My.Computer.Screen.WorkingArea.X.ToString
        Me.lblY.Text = My.Computer.Screen.WorkingArea.Y.ToString
        Me.lblHeight.Text = My.Computer.Screen.WorkingArea.Height.ToString
        Me.lblWidth.Text = My.Computer.Screen.WorkingArea.Width.ToString
        ' "True" appears only for an all-zero working area rectangle.
        Me.lblIsEmpty.Text = My.Computer.Screen.WorkingArea.IsEmpty.ToString

    End Sub
#End Region

#End Region

#End Region

End Class
