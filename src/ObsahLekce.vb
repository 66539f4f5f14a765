' Declares two enums whose four members each carry the values 0 through 3, in order.
Imports System
#Region " DruhVypalovani "
Public Enum DruhVypalovani
    AngCes = 0
    CesAng = 1
    AngCesAng = 2
    Test = 3
End Enum
#End Region

#Region " TypWav "
''' <summary>
''' Values match DruhVypalovani member for member, so a cast between the two maps by position.
''' </summary>
Public Enum TypWav
    CeskoAnglicky = 0
    AnglickoCesko = 1
    CeskoAnglickyCesko = 2
    Test = 3
End Enum
#End Region
