''' <summary>
''' Declares two functions from the native ColorGuidance.dll through Declare. GetColorGuidanceID
''' maps a card value, two temperatures and three velocities to an integer ID. Passing that ID to
''' GetGuidanceColorCode fills three color codes through its ByRef arguments, so the two are called
''' in that order.
''' </summary>
Module ColorGuid
    ''' <summary>
    '''   Get ID of Color Guidance
    ''' </summary>
    Public Declare Function GetColorGuidanceID Lib "ColorGuidance.dll" ( _
                         ByVal iCard As Integer, _
                         ByVal iRfTemp As Integer, _
                         ByVal iRfFrontVelocity As Integer, _
                         ByVal iRfBackVelocity As Integer, _
                         ByVal iCfTemp As Integer, _
                         ByVal iCfVelocity As Integer _
                     ) As Integer

    ''' <summary>
    '''   Get color guidance code from ID
    ''' </summary>
    Public Declare Function GetGuidanceColorCode Lib "ColorGuidance.dll" ( _
                         ByVal iGid As Integer, _
                         ByRef iFrontColor As Integer, _
                         ByRef iBackColor As Integer, _
                         ByRef iCardFixColor As Integer _
                     ) As Integer
End Module
