''' <summary>
''' The monitoring pages' lamps and input pictures from the status words (RealTimeByteData, read from 500): one file
''' for HAT660 and HAT600PT (linked), each binding Define_660 and BitState to its own part.
''' </summary>
Module Mod_Led
    ''' <summary>
    ''' With IsShow the unlit image is set but Visible is left as it was.
    ''' </summary>
    Public Sub SetLed(ByVal N As UInt16, ByVal N1 As UInt16, ByRef Pic As System.Windows.Forms.PictureBox, Optional ByVal IsShow As Boolean = False)
        If BitState(Define_660.RealTimeByteData(N), N1) Then
            Pic.Visible = True
            Pic.Image = My.Resources.LED亮
        ElseIf IsShow Then
            Pic.Image = My.Resources.Green_Ulight
        Else
            Pic.Visible = False
        End If
    End Sub
    Public Sub SetInput(ByVal N As UInt16, ByVal N1 As UInt16, ByRef Pic As System.Windows.Forms.PictureBox)
        If BitState(Define_660.RealTimeByteData(N), N1) Then
            Pic.Image = My.Resources.开关_合
        Else
            Pic.Image = My.Resources.开关_断
        End If
    End Sub
End Module
