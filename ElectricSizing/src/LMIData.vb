''' <summary>
''' Declares row types for inline motor data: motor flange and shaft dimensions, couplers with
''' torque and bore limits, spacers with minimum and maximum ranges, and actuator-to-motor pairs.
''' Each type has one module-level table and a Short count, plus shared match state. Tables stay
''' Nothing until ReDimmed, and no structure here has array fields, so rows need no Initialize.
''' </summary>
Module LMIData
    'lmi data structures for electric actuator sizing
    Structure ActInlineMotor
        Dim Motor As String
        Dim Actuator As String
    End Structure
    Structure MotorInlineData
        Dim MotorName As String
        Dim BoltCircle As Single
        Dim PilotCircle As Single
        Dim ShaftDiameter As Single
        Dim ShaftLength As Single
        Dim Bolt As String
        Dim WidthFace As Single
        Dim PilotHeight As Single
        Dim MotorLength As Single
        Dim WidthKey As Single
        Dim LengthKey As Single
        Dim Flange As Single
    End Structure
    Structure CouplerInlineData
        Dim CouplerName As String
        Dim Torque As Single
        Dim RevTorque As Single 'This is for the Reverse max Torque
        Dim BoreMin As Single
        Dim BoreMax As Single
        Dim MaxRotational As Single
        Dim CouplerLength As Single
        Dim MotorShaftMin As Single
        Dim MotorShaftMax As Single
        Dim StubShaftMin As Single
        Dim StubShaftMax As Single
        Dim StubShaft As Single
    End Structure
    Structure SpacerInlineData
        Dim ForWhat As String
        Dim BoltCircleMin As Single
        Dim BoltCircleMax As Single
        Dim PilotMin As Single
        Dim PilotMax As Single
        Dim StubShaft As Single
        Dim MinLength As Single
        Dim MaxLength As Single
        Dim Bore As Single
        Dim PartNumber As String
        Dim Deviance As Single
    End Structure

    Public MSD() As MotorInlineData
    Public NoMSD As Short
    Public CSD() As CouplerInlineData
    Public NoCSD As Short
    Public SSD() As SpacerInlineData
    Public NoSSD As Short
    Public ASM() As ActInlineMotor
    Public NoASM As Short

    ''' <summary>
    ''' Allocated at declaration with 11 entries, indices 0 to 10, each starting at 0.
    ''' </summary>
    Public InlineMatches(10) As Short
    Public NoMS As Short
    Public CC As Short
    Public NoBolts As Short

End Module
