Imports System.Runtime.InteropServices
Imports ConversionLibrary
Imports CPLDataStruct

''' <summary>
''' Every function here is a declaration of an export from the native ElectricCurrentCPL.dll, so its
''' empty body never runs. With no EntryPoint given, the export is looked up by the VB function
''' name, so renaming a function breaks the call with an EntryPointNotFoundException. A missing DLL
''' surfaces as a DllNotFoundException at the first call, not at startup.
''' </summary>
Public Module CPLElectricCurrent
    ''' <summary>
    ''' Calculates the current of a conductor given the potential difference across and its resistance
    ''' </summary>
    ''' <param name="pVoltage">Difference of potential in volts</param>
    ''' <param name="pResistance">Resistance in ohms</param>
    ''' <returns>The current associated with the given constraints in amperes</returns>
    ''' <remarks>Related function(s): ConductorResistance</remarks>
    <Runtime.InteropServices.DllImport("ElectricCurrentCPL.dll")> _
    Public Function ConductorCurrent(ByVal pVoltage#, _
                                     ByVal pResistance#) As Double

    End Function

    ''' <summary>
    ''' Returns the number of electrons that go through a crossectional area of a conductor of given lenght
    ''' at a certain time
    ''' </summary>
    ''' <param name="pLenght">Lenght of the conductor in meters</param>
    ''' <param name="pArea">Area of the conductor in square meters</param>
    ''' <param name="pTime">Time in seconds</param>
    ''' <returns>The number of eletrons that have passed through the conductor in the given time</returns>
    ''' <remarks>Related function(s): ElectricChargeTime</remarks>
    <Runtime.InteropServices.DllImport("ElectricCurrentCPL.dll")> _
    Public Function Strom(ByVal pLenght#, _
                          ByVal pArea#, _
                          ByVal pTime#) As Long

    End Function

    ''' <summary>
    ''' Calculates what the lenght of a conductor will be given the stretch and initial lenght.
    ''' </summary>
    ''' <param name="pM1">Initial lenght</param>
    ''' <param name="pM2">Target lenght</param>
    ''' <returns>The lenght in meters of the conductor given the stretch and the initial lenght</returns>
    ''' <remarks>Related function(s): StretchHooke, StretchMetal</remarks>
    <Runtime.InteropServices.DllImport("ElectricCurrentCPL.dll")> _
    Public Function StretchMetalLenght(ByVal pM1#, _
                                       ByVal Pm2#) As Double

    End Function

    ''' <summary>
    ''' Calculates the voltage of a conductor given its current and resistance (Ohm's law)
    ''' </summary>
    ''' <param name="pCurrent">Current in amperes</param>
    ''' <param name="pResistance">Resistance in ohms</param>
    ''' <returns>The potential difference between the ends of the conductor in volts</returns>
    ''' <remarks>Related function(s): ConductorResistance</remarks>
    <Runtime.InteropServices.DllImport("ElectricCurrentCPL.dll")> _
    Public Function OhmsLaw(ByVal pCurrent#, _
                         ByVal pResistance#) As Double

    End Function

    ''' <summary>
    ''' Calculates de number of charge carriers(n0) of a conductor given the resistivity(RO), lenght (L), 
    ''' area(A), Maximum time between collision(Tmax), and eletron mass
    ''' </summary>
    ''' <param name="pRo">
    ''' The resistivity of the conductor in ohm*meter which can be obtained from a resistivity table 
    ''' (for values at 0 degrees Celsius)
    ''' </param>
    ''' <param name="pL">The lenght of the conductor in meters</param>
    ''' <param name="pA">The area of the conductor in square meters</param>
    ''' <param name="pTm">The maximum time between the collision in seconds</param>
    ''' <returns>The number of free electrons when multiplied by the lenght and area of the conductor</returns>
    ''' <remarks>
    ''' Related function(s): ResistivityTemperature
    ''' </remarks>
    <Runtime.InteropServices.DllImport("ElectricCurrentCPL.dll")> _
    Public Function DecreaseCarriers(ByVal pRo#, _
                             ByVal pL#, _
                             ByVal pA#, _
                             ByVal pTm#) As Double
    End Function
End Module
