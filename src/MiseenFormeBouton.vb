Module MiseenFormeBouton

    ''' <summary>
    ''' Normal look of the application's buttons.
    ''' </summary>
    Public Sub MSF_BUTT_DEFAULT(ByVal BOUTON As Button)
        BOUTON.FlatStyle = FlatStyle.Flat
        BOUTON.FlatAppearance.BorderColor = Color.SteelBlue
        BOUTON.BackColor = Color.AliceBlue
        BOUTON.ForeColor = Color.Navy
        BOUTON.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Look of a button under the mouse.
    ''' </summary>
    Public Sub MSF_BUTT_MOVE(ByVal BOUTON As Button)
        BOUTON.FlatStyle = FlatStyle.Flat
        BOUTON.FlatAppearance.BorderColor = Color.DarkOrange
        BOUTON.BackColor = Color.Cornsilk
        BOUTON.ForeColor = Color.DarkRed
        BOUTON.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' MouseMove handler, also called directly with a plain EventArgs.
    ''' </summary>
    Public Sub ALL_CONTROLS_MOUSE_MOVE(ByVal sender As Object, ByVal e As System.EventArgs)
        MSF_BUTT_MOVE(sender)
    End Sub

    ''' <summary>
    ''' MouseLeave handler, also called directly.
    ''' </summary>
    Public Sub ALL_CONTROLS_MOUSE_LEAVE(ByVal sender As Object, ByVal e As System.EventArgs)
        MSF_BUTT_DEFAULT(sender)
    End Sub

End Module
