' Keeps pairs of numeric controls for the rhythm sectors in sync. Each Mn control holds a 1-based
' position in an effective-candela range table, and each Cd control holds a candela value. Editing
' either control recomputes its partner. Diurnal pairs use vCandelasEfectivasDiurnaMin/Max, and
' the nocturnal sector 3 pair uses vCandelasEfectivasMin/Max. The shared flag
' mvarModificacionUsuario stops a handler's write to its partner from re-entering the partner's
' handler. After a successful update, each handler recolors btnVerificar and, only while tabSolar
' is selected, refreshes the solar simulator.
Partial Public Class frmRitmos
    Inherits System.Windows.Forms.Form

#Region "REGION DECLARACION DE EVENTOS CONTROLES"

#End Region

    Public Delegate Sub Delegate_LecturaRitmosDesdeDispositivo(EsRitmoPersonal As Boolean)
    Public Delegate Sub Delegate_Escritura_Ritmos_EnDispositivo(VersionIn As String)
    Public Delegate Sub Delegate_RellenarGridRitmos_ConFormateo(Version As String, RutaIn As String)

    ''' <summary>
    ''' Turns a candela value into a position. It looks for i with Min(i) &lt;= value &lt; Max(i)
    ''' and sets the Mn control to i + 1. For example, with Min = {10,20,30} and Max = {20,30,40}, a
    ''' value of 25 matches i = 1 and gives 2, 45 gives 3 (the table length) and 5 gives 0. A value
    ''' in a gap between ranges leaves the Mn control unchanged. This handler is wired to
    ''' TextChanged, so it runs on each text change and not only on committed values.
    ''' </summary>
    Private Sub nudSecCd3_Nocturno_ValueChanged(sender As Object, e As EventArgs) Handles nudSecCd3_Nocturno.TextChanged

        If IsNothing(fRitmos) Then Exit Sub
        Try

            ' If the flag is already set, this change was written by the paired handler, so the
            ' method returns at once to stop the two handlers bouncing back and forth. The flag is
            ' set before the partner is written so that the partner's handler exits immediately.
            If mvarModificacionUsuario = True Then Exit Sub
            mvarModificacionUsuario = True

            ' The range table must be present and non-empty before any lookup. A warning is shown
            ' only when mvarModoLecturaBaliza is False. The flag is cleared on this exit and on
            ' every other exit path; otherwise all paired handlers would stay blocked.
            If IsNothing(vCandelasEfectivasMin) OrElse (vCandelasEfectivasMin.Length = 0) Then
                If mvarModoLecturaBaliza = False Then MsgBoxOni(mvarCadenaTraduccion(450), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                mvarModificacionUsuario = False
                Exit Sub
            End If

            ' Zero maps straight to zero without searching the table.
            If nudSecCd3_Nocturno.Value = 0 Then
                nudSecMn3_Nocturno.Value = 0
                mvarModificacionUsuario = False
                Exit Sub
            End If

            ' CInt rounds the Decimal value half-to-even, so a fractional entry is compared as a
            ' whole number.
            Dim vCandelas As Integer = CInt(nudSecCd3_Nocturno.Value)
            ' The loop does not stop at the first match, so if ranges overlap the last matching
            ' index wins. Max is read with the same index, so it must be at least as long as Min.
            For i As Integer = 0 To vCandelasEfectivasMin.Length - 1
                If vCandelas >= vCandelasEfectivasMin(i) And vCandelas < vCandelasEfectivasMax(i) Then
                    nudSecMn3_Nocturno.Value = i + 1
                End If
            Next
            ' These two checks run after the loop and override it. A value at or above the last
            ' Max saturates to the table length, and a value below the first Min gives 0.
            If vCandelas >= vCandelasEfectivasMax(vCandelasEfectivasMax.Length - 1) Then nudSecMn3_Nocturno.Value = vCandelasEfectivasMax.Length
            If vCandelas < vCandelasEfectivasMin(0) Then nudSecMn3_Nocturno.Value = 0

            ' Every accepted edit recolors btnVerificar with the red constant.
            Color_Boton_btnVerificar(CTE_COLOR_ROJO, True, True, False)


            'ACTUALIZAR SIMULADOR SOLAR
            If tabControl.SelectedTab.Name = tabSolar.Name Then
                ' The solar simulator is refreshed only while tabSolar is the selected tab.
                Actualizar_Simulador_Solar_MF20(False)
            End If

            mvarModificacionUsuario = False
        Catch ex As Exception
            ' The flag is also cleared when an exception is caught, so one failed update does not
            ' leave every paired handler blocked.
            mvarModificacionUsuario = False
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Turns a position into a candela value by taking the Min of that range. For example, a
    ''' position of 2 reads vCandelasEfectivasDiurnaMin(1). Because the Min is a lower bound, the
    ''' reverse lookup in the Cd handler maps the result back to the same position.
    ''' </summary>
    Private Sub nudSecMn1_Diurno_ValueChanged(sender As Object, e As EventArgs) Handles nudSecMn1_Diurno.ValueChanged
        If IsNothing(fRitmos) Then Exit Sub
        Try
            ' The mirror into nudRitmoAlcanceMillas_diurno2 runs before the guard, so it is
            ' updated even when the change was written by the Cd handler.
            nudRitmoAlcanceMillas_diurno2.Value = nudSecMn1_Diurno.Value

            If mvarModificacionUsuario = True Then Exit Sub
            mvarModificacionUsuario = True


            If IsNothing(vCandelasEfectivasDiurnaMin) OrElse (vCandelasEfectivasDiurnaMin.Length = 0) Then
                If mvarModoLecturaBaliza = False Then MsgBoxOni(mvarCadenaTraduccion(450), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                mvarModificacionUsuario = False
                Exit Sub
            End If

            If nudSecMn1_Diurno.Value = 0 Then
                nudSecCd1_Diurno.Value = 0
                mvarModificacionUsuario = False
                Exit Sub
            End If

            ' A position larger than the table length raises an index exception. The Catch block
            ' then resets the flag and shows the message.
            Dim pos As Integer = CInt(nudSecMn1_Diurno.Value - 1)
            ' Writing the Cd control raises its TextChanged event. That handler sees the flag set
            ' and returns after doing only its own mirroring.
            nudSecCd1_Diurno.Value = vCandelasEfectivasDiurnaMin(pos)


            Color_Boton_btnVerificar(CTE_COLOR_ROJO, True, True, False)

            nudRitmoAlcanceMillas_diurno2.Value = nudSecMn1_Diurno.Value


            'ACTUALIZAR SIMULADOR SOLAR
            If tabControl.SelectedTab.Name = tabSolar.Name Then
                Actualizar_Simulador_Solar_MF20(False)
            End If


            mvarModificacionUsuario = False
        Catch ex As Exception
            mvarModificacionUsuario = False
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub
    ''' <summary>
    ''' Performs the same candela-to-position lookup as the nocturnal handler, using the diurnal
    ''' tables, for sector 1.
    ''' </summary>
    Private Sub nudSecCd1_Diurno_ValueChanged(sender As Object, e As EventArgs) Handles nudSecCd1_Diurno.TextChanged
        If IsNothing(fRitmos) Then Exit Sub


        Try
            ' The mirror into nudRitmoAlcanceCandelas_diurno2 is placed before the guard, so it
            ' follows every change to nudSecCd1_Diurno, including writes from the Mn handler.
            nudRitmoAlcanceCandelas_diurno2.Value = nudSecCd1_Diurno.Value

            If mvarModificacionUsuario = True Then Exit Sub
            mvarModificacionUsuario = True

            If IsNothing(vCandelasEfectivasDiurnaMin) OrElse (vCandelasEfectivasDiurnaMin.Length = 0) Then
                If mvarModoLecturaBaliza = False Then MsgBoxOni(mvarCadenaTraduccion(450), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                mvarModificacionUsuario = False
                Exit Sub
            End If

            If nudSecCd1_Diurno.Value = 0 Then
                nudSecMn1_Diurno.Value = 0
                mvarModificacionUsuario = False
                Exit Sub
            End If

            Dim vCandelas As Integer = CInt(nudSecCd1_Diurno.Value)
            For i As Integer = 0 To vCandelasEfectivasDiurnaMin.Length - 1
                If vCandelas >= vCandelasEfectivasDiurnaMin(i) And vCandelas < vCandelasEfectivasDiurnaMax(i) Then
                    ' Writing the Mn control raises its ValueChanged event. That handler mirrors
                    ' the new position into nudRitmoAlcanceMillas_diurno2 and then returns at the
                    ' guard.
                    nudSecMn1_Diurno.Value = i + 1
                End If
            Next
            If vCandelas >= vCandelasEfectivasDiurnaMax(vCandelasEfectivasDiurnaMax.Length - 1) Then nudSecMn1_Diurno.Value = vCandelasEfectivasDiurnaMax.Length
            If vCandelas < vCandelasEfectivasDiurnaMin(0) Then nudSecMn1_Diurno.Value = 0

            Color_Boton_btnVerificar(CTE_COLOR_ROJO, True, True, False)

            nudRitmoAlcanceCandelas_diurno2.Value = nudSecCd1_Diurno.Value


            'ACTUALIZAR SIMULADOR SOLAR
            If tabControl.SelectedTab.Name = tabSolar.Name Then
                Actualizar_Simulador_Solar_MF20(False)
            End If

            mvarModificacionUsuario = False
        Catch ex As Exception
            mvarModificacionUsuario = False
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Handles the sector 2 position-to-candela conversion in the same way as sector 1, but with no
    ''' mirror control.
    ''' </summary>
    Private Sub nudSecMn2_Diurno_ValueChanged(sender As Object, e As EventArgs) Handles nudSecMn2_Diurno.ValueChanged
        If IsNothing(fRitmos) Then Exit Sub
        Try
            If mvarModificacionUsuario = True Then Exit Sub
            mvarModificacionUsuario = True

            If IsNothing(vCandelasEfectivasDiurnaMin) OrElse (vCandelasEfectivasDiurnaMin.Length = 0) Then
                If mvarModoLecturaBaliza = False Then MsgBoxOni(mvarCadenaTraduccion(450), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                mvarModificacionUsuario = False
                Exit Sub
            End If

            If nudSecMn2_Diurno.Value = 0 Then
                nudSecCd2_Diurno.Value = 0
                mvarModificacionUsuario = False
                Exit Sub
            End If

            ' For example, a position of 1 reads index 0 and sets the candela value to the lowest
            ' Min in the table.
            Dim pos As Integer = CInt(nudSecMn2_Diurno.Value - 1)
            nudSecCd2_Diurno.Value = vCandelasEfectivasDiurnaMin(pos)


            Color_Boton_btnVerificar(CTE_COLOR_ROJO, True, True, False)

            'ACTUALIZAR SIMULADOR SOLAR
            If tabControl.SelectedTab.Name = tabSolar.Name Then
                Actualizar_Simulador_Solar_MF20(False)
            End If


            mvarModificacionUsuario = False
        Catch ex As Exception
            mvarModificacionUsuario = False
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Handles the sector 2 candela-to-position lookup against the diurnal tables, using the same
    ''' boundary rules: at or above the last Max gives the table length, below the first Min gives
    ''' 0, and a gap leaves the value unchanged.
    ''' </summary>
    Private Sub nudSecCd2_Diurno_ValueChanged(sender As Object, e As EventArgs) Handles nudSecCd2_Diurno.TextChanged
        If IsNothing(fRitmos) Then Exit Sub


        Try
            If mvarModificacionUsuario = True Then Exit Sub
            mvarModificacionUsuario = True

            If IsNothing(vCandelasEfectivasDiurnaMin) OrElse (vCandelasEfectivasDiurnaMin.Length = 0) Then
                If mvarModoLecturaBaliza = False Then MsgBoxOni(mvarCadenaTraduccion(450), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                mvarModificacionUsuario = False
                Exit Sub
            End If

            If nudSecCd2_Diurno.Value = 0 Then
                nudSecMn2_Diurno.Value = 0
                mvarModificacionUsuario = False
                Exit Sub
            End If

            ' For example, with diurnal Min = {5,15} and Max = {15,25}, a value of 15 falls in the
            ' second range and gives position 2.
            Dim vCandelas As Integer = CInt(nudSecCd2_Diurno.Value)
            For i As Integer = 0 To vCandelasEfectivasDiurnaMin.Length - 1
                If vCandelas >= vCandelasEfectivasDiurnaMin(i) And vCandelas < vCandelasEfectivasDiurnaMax(i) Then
                    nudSecMn2_Diurno.Value = i + 1
                End If
            Next
            If vCandelas >= vCandelasEfectivasDiurnaMax(vCandelasEfectivasDiurnaMax.Length - 1) Then nudSecMn2_Diurno.Value = vCandelasEfectivasDiurnaMax.Length
            If vCandelas < vCandelasEfectivasDiurnaMin(0) Then nudSecMn2_Diurno.Value = 0

            Color_Boton_btnVerificar(CTE_COLOR_ROJO, True, True, False)


            'ACTUALIZAR SIMULADOR SOLAR
            If tabControl.SelectedTab.Name = tabSolar.Name Then
                Actualizar_Simulador_Solar_MF20(False)
            End If

            mvarModificacionUsuario = False
        Catch ex As Exception
            mvarModificacionUsuario = False
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Handles the sector 3 diurnal position-to-candela conversion, which has the same zero case
    ''' and indexing as sectors 1 and 2.
    ''' </summary>
    Private Sub nudSecMn3_Diurno_ValueChanged(sender As Object, e As EventArgs) Handles nudSecMn3_Diurno.ValueChanged
        If IsNothing(fRitmos) Then Exit Sub
        Try
            If mvarModificacionUsuario = True Then Exit Sub
            mvarModificacionUsuario = True

            If IsNothing(vCandelasEfectivasDiurnaMin) OrElse (vCandelasEfectivasDiurnaMin.Length = 0) Then
                If mvarModoLecturaBaliza = False Then MsgBoxOni(mvarCadenaTraduccion(450), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                mvarModificacionUsuario = False
                Exit Sub
            End If

            If nudSecMn3_Diurno.Value = 0 Then
                nudSecCd3_Diurno.Value = 0
                mvarModificacionUsuario = False
                Exit Sub
            End If

            ' The position is converted to a 0-based index. A position of 0 never reaches this
            ' line because of the earlier zero check.
            Dim pos As Integer = CInt(nudSecMn3_Diurno.Value - 1)
            nudSecCd3_Diurno.Value = vCandelasEfectivasDiurnaMin(pos)


            Color_Boton_btnVerificar(CTE_COLOR_ROJO, True, True, False)

            'ACTUALIZAR SIMULADOR SOLAR
            If tabControl.SelectedTab.Name = tabSolar.Name Then
                Actualizar_Simulador_Solar_MF20(False)
            End If


            mvarModificacionUsuario = False
        Catch ex As Exception
            mvarModificacionUsuario = False
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Handles the sector 3 diurnal candela-to-position lookup, paired with nudSecMn3_Diurno
    ''' through the shared flag.
    ''' </summary>
    Private Sub nudSecCd3_Diurno_ValueChanged(sender As Object, e As EventArgs) Handles nudSecCd3_Diurno.TextChanged
        If IsNothing(fRitmos) Then Exit Sub


        Try
            If mvarModificacionUsuario = True Then Exit Sub
            mvarModificacionUsuario = True

            If IsNothing(vCandelasEfectivasDiurnaMin) OrElse (vCandelasEfectivasDiurnaMin.Length = 0) Then
                If mvarModoLecturaBaliza = False Then MsgBoxOni(mvarCadenaTraduccion(450), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                mvarModificacionUsuario = False
                Exit Sub
            End If

            If nudSecCd3_Diurno.Value = 0 Then
                nudSecMn3_Diurno.Value = 0
                mvarModificacionUsuario = False
                Exit Sub
            End If

            Dim vCandelas As Integer = CInt(nudSecCd3_Diurno.Value)
            For i As Integer = 0 To vCandelasEfectivasDiurnaMin.Length - 1
                If vCandelas >= vCandelasEfectivasDiurnaMin(i) And vCandelas < vCandelasEfectivasDiurnaMax(i) Then
                    nudSecMn3_Diurno.Value = i + 1
                End If
            Next
            ' A value equal to the last Max counts as beyond the table, because each range
            ' excludes its Max.
            If vCandelas >= vCandelasEfectivasDiurnaMax(vCandelasEfectivasDiurnaMax.Length - 1) Then nudSecMn3_Diurno.Value = vCandelasEfectivasDiurnaMax.Length
            If vCandelas < vCandelasEfectivasDiurnaMin(0) Then nudSecMn3_Diurno.Value = 0

            Color_Boton_btnVerificar(CTE_COLOR_ROJO, True, True, False)


            'ACTUALIZAR SIMULADOR SOLAR
            If tabControl.SelectedTab.Name = tabSolar.Name Then
                Actualizar_Simulador_Solar_MF20(False)
            End If

            mvarModificacionUsuario = False
        Catch ex As Exception
            mvarModificacionUsuario = False
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

End Class
