Namespace Global.CntrFormat
    ''' <summary>
    ''' Clears and colours the controls of a screen, as Module1 and the forms call it.
    ''' </summary>
    Public Class CntrFormat

        ''' <summary>
        ''' Empties the text boxes among the given controls: a ControlCollection, or a form, whose
        ''' own controls are taken. Only those controls are visited, not the ones inside them.
        ''' </summary>
        Public Sub ClearText(ByVal ArgObject As Object)
            If TypeOf ArgObject Is Control Then ArgObject = ArgObject.Controls
            For Each ctl As Control In ArgObject
                If TypeOf ctl Is TextBoxBase Then ctl.Text = ""
            Next
        End Sub

        ''' <summary>
        ''' Colours the given control; ArgForm is the form that holds it.
        ''' </summary>
        Public Sub SetColor(ByVal ArgControl As Control, ByVal ArgForm As Form, ByVal ArgBackColor As Color, ByVal ArgForeColor As Color)
            If ArgControl Is Nothing Then Exit Sub
            ArgControl.BackColor = ArgBackColor
            ArgControl.ForeColor = ArgForeColor
        End Sub

        ''' <summary>
        ''' Colours the group boxes, panels and tab pages on the form.
        ''' </summary>
        Public Sub SetContBackColor(ByVal ArgForm As Control, ByVal ArgBackColor As Color, ByVal ArgForeColor As Color)
            For Each ctl As Control In ArgForm.Controls
                If TypeOf ctl Is GroupBox Or TypeOf ctl Is Panel Or TypeOf ctl Is TabPage Then
                    ctl.BackColor = ArgBackColor
                    ctl.ForeColor = ArgForeColor
                End If
                SetContBackColor(ctl, ArgBackColor, ArgForeColor)
            Next
        End Sub

        ''' <summary>
        ''' Colours the labels on the form.
        ''' </summary>
        Public Sub SetLableColor(ByVal ArgForm As Control, ByVal ArgBackColor As Color, ByVal ArgForeColor As Color)
            For Each ctl As Control In ArgForm.Controls
                If TypeOf ctl Is Label Then
                    ctl.BackColor = ArgBackColor
                    ctl.ForeColor = ArgForeColor
                End If
                SetLableColor(ctl, ArgBackColor, ArgForeColor)
            Next
        End Sub

        ''' <summary>
        ''' Sets the font of the labels on the form.
        ''' </summary>
        Public Sub SetLableFont(ByVal ArgForm As Control, ByVal ArgFontName As String, ByVal ArgSize As Single, ByVal ArgStyle As FontStyle)
            For Each ctl As Control In ArgForm.Controls
                If TypeOf ctl Is Label Then ctl.Font = New Font(ArgFontName, ArgSize, ArgStyle)
                SetLableFont(ctl, ArgFontName, ArgSize, ArgStyle)
            Next
        End Sub
    End Class
End Namespace
