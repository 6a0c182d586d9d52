Partial Module General


    '***************************************************************************************************
    '* Summary:     Returns the Group Number for an aircraft based on its Wing Span
    '* Parameters:  
    '   IN:         Wingspan:   Aicraft Wing Span
    '   RET:        The Aircraft Group Number
    '* Dependance:  Known ZENVIREL 08-01 Definitions
    '***************************************************************************************************
    Public Function AircraftGroup(Wingspan As Single) As Integer
        ' Bounds are exclusive: a wingspan of exactly 49 is group 2, 214 or more is group 6, and
        ' zero or negative is group 1.
        If Wingspan < 49 Then AircraftGroup = 1 Else If Wingspan < 79 Then AircraftGroup = 2 _
                 Else If Wingspan < 118 Then AircraftGroup = 3 Else If Wingspan < 171 Then AircraftGroup = 4 _
                 Else If Wingspan < 214 Then AircraftGroup = 5 Else AircraftGroup = 6
    End Function
    

    Public Sub InitiateVariables()
        Dim AircraftGroup As Integer
        ' Every group gets the same four risk steps; after 20, each step is four times the last.
        For AircraftGroup = 1 To 6
            Deltarisk(1, AircraftGroup) = 0
            Deltarisk(2, AircraftGroup) = 20
            Deltarisk(3, AircraftGroup) = 80
            Deltarisk(4, AircraftGroup) = 320
        Next
        OffsetCol(1) = 8
        OffsetCol(2) = 13
        OffsetCol(3) = 20
        OffsetCol(4) = 28
        OffsetCol(5) = 36
        OffsetCol(6) = 44
    End Sub


End Module
