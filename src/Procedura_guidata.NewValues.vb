' Keeps the wizard's new-parameter values in step with its controls. Most handlers copy a
' control's value into Parametri(...).ValoreSet, but only after Dim_Parametri_inizializzato is
' set, so values loaded during setup are not written back. The address and dip-switch baud
' handlers also share the ValSwitch bit field: the low 6 bits hold the address and bits 6-7 hold
' the baud dip position. AggiornaDipswitch then shows that field. The PID gain controls forward
' their value to the matching Set control, whose own handler does the store.
Imports EasyZDAQPID.Procedura_guidata

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

#Region "NuoviParametri"

    ''' <summary>
    ''' Runs AggiornaDipswitch even before initialization, so the dip display follows the control at
    ''' every stage.
    ''' </summary>
    Private Sub NumericUpDownModbusNewAddr_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownModbusNewAddr.ValueChanged
        If Dim_Parametri_inizializzato Then
            Parametri(Par.address).ValoreSet = NumericUpDownModbusNewAddr.Value
            ' Only addresses 0-63 fit the 6 address bits; for 64 and up, ValSwitch keeps its
            ' previous address bits. Example: ValSwitch 130 and address 5 give 130 And 192 = 128,
            ' then 128 Or 5 = 133.
            If NumericUpDownModbusNewAddr.Value < 64 Then
                ValSwitch = ValSwitch And 192
                ValSwitch = ValSwitch Or (CType(NumericUpDownModbusNewAddr.Value, Int64) And 63)
            End If
        End If
        AggiornaDipswitch()
    End Sub
    Private Sub ComboBoxNewBaud_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxNewBaud.SelectedIndexChanged
        If Dim_Parametri_inizializzato Then
            Parametri(Par.baudrate).ValoreSet = ComboBoxNewBaud.SelectedIndex
            ' Only baud list positions 3-6 have a dip-switch setting; other selections are stored
            ' but leave the dip combo and ValSwitch unchanged.
            If Parametri(Par.baudrate).ValoreSet > 2 And Parametri(Par.baudrate).ValoreSet < 7 Then
                ' Setting the dip combo raises its handler, which sets this combo back to the same
                ' index. SelectedIndexChanged fires only on a real change, so the round trip stops
                ' there.
                ComboBoxNewBaudDip.SelectedIndex = Parametri(Par.baudrate).ValoreSet - 3
            End If
        End If
    End Sub
    Private Sub ComboBoxNewParity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxNewParity.SelectedIndexChanged
        If Dim_Parametri_inizializzato Then
            Parametri(Par.parity).ValoreSet = ComboBoxNewParity.SelectedIndex
        End If
    End Sub
    Private Sub NumericUpDownDelay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownDelay.ValueChanged
        If Dim_Parametri_inizializzato Then
            Parametri(Par.timeout).ValoreSet = NumericUpDownDelay.Value
        End If
    End Sub
    ''' <summary>
    ''' Runs without the initialization check, so ValSwitch and the dip display update even during
    ''' setup.
    ''' </summary>
    Private Sub ComboBoxNewBaudDip_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxNewBaudDip.SelectedIndexChanged
        ' Dip positions 0-3 are baud list positions 3-6. This sets ComboBoxNewBaud, whose handler
        ' maps the index back with -3 and stores it in Parametri(Par.baudrate).
        ComboBoxNewBaud.SelectedIndex = ComboBoxNewBaudDip.SelectedIndex + 3

        ' Masking with 63 clears bits 6-7 but keeps the address. Example: ValSwitch 133 and dip
        ' position 2 give 133 And 63 = 5, then 5 Or (2 << 6) = 133.
        ValSwitch = ValSwitch And 63
        ValSwitch = ValSwitch Or (ComboBoxNewBaudDip.SelectedIndex << 6)
        AggiornaDipswitch()
    End Sub
    ''' <summary>
    ''' cmbMBon index 0 shows the stored switch pattern; any other selection shows all switches off.
    ''' ValSwitch itself is unchanged, so the pattern comes back when index 0 is chosen again.
    ''' </summary>
    Private Sub AggiornaDipswitch()
        If cmbMBon.SelectedIndex = 0 Then
            DratefenDipswitchCom.Value = ValSwitch
        Else
            DratefenDipswitchCom.Value = 0
        End If
    End Sub

    ''' <summary>
    ''' The start and end of the output 1 scale are stored separately, with no check here that start
    ''' is below end.
    ''' </summary>
    Private Sub NumericUpDown_InizioScalaUscita1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown_InizioScalaUscita1.ValueChanged
        If Dim_Parametri_inizializzato Then
            Parametri(Par.output1_start_scale).ValoreSet = NumericUpDown_InizioScalaUscita1.Value
        End If
    End Sub
    Private Sub NumericUpDown_FineScalaUscita1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown_FineScalaUscita1.ValueChanged
        If Dim_Parametri_inizializzato Then
            Parametri(Par.output1_stop_scale).ValoreSet = NumericUpDown_FineScalaUscita1.Value
        End If
    End Sub
    Private Sub NumericUpDownSlowrate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownSlowrate.ValueChanged
        If Dim_Parametri_inizializzato Then
            Parametri(Par.slowrate).ValoreSet = NumericUpDownSlowrate.Value
        End If
    End Sub
    Private Sub NumericUpDown_Proporzionale_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown_Proporzionale.ValueChanged
        ' The Set control's own handler stores the gain in Parametri(Par.proporzionale). A value outside that
        ' control's Minimum/Maximum throws ArgumentOutOfRangeException.
        NumericUpDown_SetProporzionale.Value = NumericUpDown_Proporzionale.Value
    End Sub
    Private Sub NumericUpDown_Integrale_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown_Integrale.ValueChanged
        ' Stored by the Set control's handler into Parametri(Par.integrale).
        NumericUpDown_SetIntegrale.Value = NumericUpDown_Integrale.Value
    End Sub
    Private Sub NumericUpDown_Derivata_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown_Derivata.ValueChanged
        ' Stored by the Set control's handler into Parametri(Par.derivata).
        NumericUpDown_SetDerivata.Value = NumericUpDown_Derivata.Value
    End Sub


    ''' <summary>
    ''' This is the store point for the proportional gain, whether it is edited here directly or
    ''' forwarded from NumericUpDown_Proporzionale.
    ''' </summary>
    Private Sub NumericUpDown_SetProporzionale_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown_SetProporzionale.ValueChanged
        If Dim_Parametri_inizializzato Then
            Parametri(Par.proporzionale).ValoreSet = NumericUpDown_SetProporzionale.Value
        End If
    End Sub
    Private Sub NumericUpDown_SetIntegrale_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown_SetIntegrale.ValueChanged
        If Dim_Parametri_inizializzato Then
            Parametri(Par.integrale).ValoreSet = NumericUpDown_SetIntegrale.Value
        End If
    End Sub
    Private Sub NumericUpDown_SetDerivata_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown_SetDerivata.ValueChanged
        If Dim_Parametri_inizializzato Then
            Parametri(Par.derivata).ValoreSet = NumericUpDown_SetDerivata.Value
        End If
    End Sub
    Private Sub NumericUpDown_ResetManuale_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown_ResetManuale.ValueChanged
        If Dim_Parametri_inizializzato Then
            Parametri(Par.reset_manuale).ValoreSet = NumericUpDown_ResetManuale.Value
        End If
    End Sub
    Private Sub NumericUpDown_SetSetpoint_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown_SetSetpoint.ValueChanged
        If Dim_Parametri_inizializzato Then
            Parametri(Par.setpoint_pid).ValoreSet = NumericUpDown_SetSetpoint.Value
        End If
    End Sub
    Private Sub ComboBox_ColdJunction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_ColdJunction.SelectedIndexChanged
        If Dim_Parametri_inizializzato Then
            Parametri(Par.cold_junction).ValoreSet = ComboBox_ColdJunction.SelectedIndex
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Disposes the designer's component container only on an explicit dispose, not from the
    ''' finalizer path. It then lets the base Form release its own resources.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
