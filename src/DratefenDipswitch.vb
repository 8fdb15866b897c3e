''' <summary>
''' Shows an integer as a row of up to 16 switch images, one per bit, and sizes itself to the number
''' of switches in use. Setting NumSwitch stores the count and resizes the control, and setting
''' Value stores the number, reverses its low bits into a mask and picks an on or off image for each
''' switch from that mask. Value reads the stored count when it is set, and NumSwitch does not
''' redraw, so NumSwitch must be set before Value for the images to match.
''' </summary>
Public Class DratefenDipswitch
    Dim valore As Integer
    Dim num_switch As Integer

    Public Property Value() As Integer
        Get
            Return valore
        End Get
        Set(ByVal value As Integer)
            AggiornaValue(value)
        End Set
    End Property

    Public Property NumSwitch() As Integer
        Get
            Return num_switch
        End Get
        Set(ByVal value As Integer)
            ' Counts above 16 are capped because only sixteen switch images exist to draw.
            If value > 16 Then value = 16
            AggiornaNumSwitch(value)
        End Set
    End Property

    Private Sub AggiornaValue(ByRef val As Int32)
        valore = val

        Dim i As Int32
        Dim mask As Int32 = 0
        Dim bits1 As Int32 = 1
        ' bits starts at the highest switch in use and moves down while bits1 moves up, so value
        ' bit i lands on switch num_switch minus i; with 4 switches and value 3, bits 0 and 1 set
        ' mask bits 8 and 4, lighting Dip4 and Dip3.
        Dim bits As Int32 = &H1 << (num_switch - 1)

        For i = 0 To num_switch - 1
            If valore And bits1 Then mask = mask Or bits
            bits1 <<= 1
            bits >>= 1
        Next

        ' aggiorno la corretta IMMAGINE corrispondente al valore di uscita
        If mask And &H1 Then
            ' Mask bits at or above num_switch stay clear, so switches past the count in use
            ' always show the off image.
            Dip1.Image = My.Resources.Dip_Generic_On
        Else
            Dip1.Image = My.Resources.Dip_Generic_Off
        End If

        If mask And &H2 Then
            Dip2.Image = My.Resources.Dip_Generic_On
        Else
            Dip2.Image = My.Resources.Dip_Generic_Off
        End If

        If mask And &H4 Then
            Dip3.Image = My.Resources.Dip_Generic_On
        Else
            Dip3.Image = My.Resources.Dip_Generic_Off
        End If

        If mask And &H8 Then
            Dip4.Image = My.Resources.Dip_Generic_On
        Else
            Dip4.Image = My.Resources.Dip_Generic_Off
        End If

        If mask And &H10 Then
            Dip5.Image = My.Resources.Dip_Generic_On
        Else
            Dip5.Image = My.Resources.Dip_Generic_Off
        End If

        If mask And &H20 Then
            Dip6.Image = My.Resources.Dip_Generic_On
        Else
            Dip6.Image = My.Resources.Dip_Generic_Off
        End If

        If mask And &H40 Then
            Dip7.Image = My.Resources.Dip_Generic_On
        Else
            Dip7.Image = My.Resources.Dip_Generic_Off
        End If

        If mask And &H80 Then
            Dip8.Image = My.Resources.Dip_Generic_On
        Else
            Dip8.Image = My.Resources.Dip_Generic_Off
        End If

        If mask And &H100 Then
            Dip9.Image = My.Resources.Dip_Generic_On
        Else
            Dip9.Image = My.Resources.Dip_Generic_Off
        End If

        If mask And &H200 Then
            Dip10.Image = My.Resources.Dip_Generic_On
        Else
            Dip10.Image = My.Resources.Dip_Generic_Off
        End If

        If mask And &H400 Then
            Dip11.Image = My.Resources.Dip_Generic_On
        Else
            Dip11.Image = My.Resources.Dip_Generic_Off
        End If

        If mask And &H800 Then
            Dip12.Image = My.Resources.Dip_Generic_On
        Else
            Dip12.Image = My.Resources.Dip_Generic_Off
        End If

        If mask And &H1000 Then
            Dip13.Image = My.Resources.Dip_Generic_On
        Else
            Dip13.Image = My.Resources.Dip_Generic_Off
        End If

        If mask And &H2000 Then
            Dip14.Image = My.Resources.Dip_Generic_On
        Else
            Dip14.Image = My.Resources.Dip_Generic_Off
        End If

        If mask And &H4000 Then
            Dip15.Image = My.Resources.Dip_Generic_On
        Else
            Dip15.Image = My.Resources.Dip_Generic_Off
        End If

        If mask And &H8000 Then
            Dip16.Image = My.Resources.Dip_Generic_On
        Else
            Dip16.Image = My.Resources.Dip_Generic_Off
        End If
    End Sub

    Private Sub AggiornaNumSwitch(ByRef numerosw As Integer)

        num_switch = numerosw
        ' The width is a whole multiple of the first switch's width, so every switch is taken to
        ' be the same width as Dip1.
        Me.Width = Dip1.Width * numerosw    ' ogni switch è lungo 29 punti

    End Sub

End Class
