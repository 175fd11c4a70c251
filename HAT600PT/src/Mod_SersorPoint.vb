''' <summary>
''' Sensor curves of the controller: a new controller starts with no curve shown.
''' </summary>
Module Mod_SersorPoint
    Public Sub Initial_CurvePoint()
        DisCurve.Points = New Drawing.Point() {}
        CurveDefine = New _CurveDefine
    End Sub
End Module
