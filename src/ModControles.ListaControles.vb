Imports System.Net.Sockets
Imports System.Reflection
Imports elnevo.ModConstantes
Partial Module ModControles
    ''' <summary>
    ''' Builds, for the requested settings page, a map from control Name to either a translated
    ''' description or one or more device parameter keys. An unknown page returns an empty list.
    ''' Translations and label texts are read at call time, so a list kept across a language change
    ''' keeps the old text.
    ''' </summary>
    Public Function GetListaControles(ByVal TipoIn As String) As SortedList(Of String, String())
        ' The Try covers both the Case labels and every Add call. A failure while a form's Name is
        ' evaluated for a Case label is reported the same way as a failure inside a Case body, so
        ' the caller never sees the exception itself, only the message and the missing result.
        Try
            ' Keys are the controls' Name values and must be unique within one page, because
            ' SortedList.Add throws on a duplicate key and the Catch then discards the whole list.
            ' Enumeration follows the sorted key order, not the order of the Add calls below, so
            ' reordering these lines does not change the output order.
            Dim Lista_Expr = New SortedList(Of String, String())
            ' Case clauses are tried from top to bottom and the first match wins. For a page
            ' listed further down, every earlier Name.Substring(3) expression is still evaluated.
            ' If a derived form name equals a later literal label, the earlier Case takes it.
            Select Case TipoIn
                ' The page is accepted either by its literal label or by the form's Name with its
                ' first three characters removed. For example, a Name such as "xyzRitmos" would
                ' match "Ritmos". A form Name shorter than three characters makes Substring throw,
                ' and the Catch handles it.
                Case "Comunicacion", fComunicacion.Name.Substring(3)
                    ' Every entry on this page ends with translation 148 in parentheses as its
                    ' section tag. With entry 21 reading "A" and entry 148 reading "S", the value
                    ' is the one-element array {"A (S)"}. Changing entry 148 relabels all tagged
                    ' entries on this page at once.
                    Lista_Expr.Add(fComunicacion.chkComBluetoothActivo.Name, {mvarCadenaTraduccion(21) + " (" + mvarCadenaTraduccion(148) + ")"})
                    ' The value is a one-element array even when it holds a description, so a
                    ' consumer reads element 0 for text. The multi-key entries on the Fotocelula
                    ' and GPS status pages need every element.
                    Lista_Expr.Add(fComunicacion.txtComBluetoothPass.Name, {mvarCadenaTraduccion(20) + " (" + mvarCadenaTraduccion(148) + ")"})
                    ' On this otherwise descriptive page, the two Bluetooth timing fields carry
                    ' device keys instead of text, so a consumer has to handle both kinds of value
                    ' in one list.
                    Lista_Expr.Add(fComunicacion.nudComBluetoothTiempoWakeUp.Name, {"ctwakeup_bluetooth"})
                    ' Nothing here checks that a key fits its control. If the wake-up and sleep
                    ' keys were swapped, each numeric field would be paired with the other's
                    ' device key, and no error would be raised.
                    Lista_Expr.Add(fComunicacion.nudComBluetoothTiempoSleep.Name, {"ctsleep_bluetooth"})
                    ' Translation 8 also labels the IR password on the "IR" page, but there it
                    ' takes the literal "(IR)" tag. The two fields share their wording but can be
                    ' told apart by suffix.
                    Lista_Expr.Add(fComunicacion.txtComIrdaPass.Name, {mvarCadenaTraduccion(8) + " (" + mvarCadenaTraduccion(148) + ")"})
                    ' Only the control's Name is read from the form. Its checked state does not
                    ' change whether the entry is added or what it says.
                    Lista_Expr.Add(fComunicacion.chkComDisplayActivo.Name, {mvarCadenaTraduccion(24) + " (" + mvarCadenaTraduccion(148) + ")"})
                    ' For combo boxes the description does not depend on the selected item. The
                    ' combo only provides its Name as the key.
                    Lista_Expr.Add(fComunicacion.cmbComDisplayIdioma.Name, {mvarCadenaTraduccion(25) + " (" + mvarCadenaTraduccion(148) + ")"})
                    ' Translation indices do not follow the order of the controls on the form. For
                    ' example, 10 comes after 25 here, so look up each index directly when editing
                    ' instead of inferring it from its neighbours.
                    Lista_Expr.Add(fComunicacion.cmbComPuertoTelemando.Name, {mvarCadenaTraduccion(10) + " (" + mvarCadenaTraduccion(148) + ")"})
                    ' The text comes from the label on the form as it currently reads, not from
                    ' the translation table. If the label changes, this description changes with
                    ' it.
                    Lista_Expr.Add(fComunicacion.cmbComPotenciaBluetooth.Name, {fComunicacion.Label41.Text + " (" + mvarCadenaTraduccion(148) + ")"})
                    ' Unlike its neighbours, this entry has no parenthesised section tag, so its
                    ' description is translation 813 on its own.
                    Lista_Expr.Add(fComunicacion.chkComSensores_Impacto.Name, {mvarCadenaTraduccion(813)})

                    ' Only the section tag is translated here, and "ID modbus" stays the same in
                    ' every language. The "ModBus" page labels its own id field with translation 9
                    ' instead.
                    Lista_Expr.Add(fComunicacion.nudComIdModbus.Name, {"ID modbus (" + mvarCadenaTraduccion(148) + ")"})
                    ' Translations 782 and 783 also label the baud rate and parity combos on the
                    ' "LAN" and "ModBus" pages. LAN uses this same 148 tag, so those two entries
                    ' read word for word like these.
                    Lista_Expr.Add(fComunicacion.cmbComModBus_Baudios.Name, {mvarCadenaTraduccion(782) + " (" + mvarCadenaTraduccion(148) + ")"})
                    Lista_Expr.Add(fComunicacion.cmbComModBus_Paridad.Name, {mvarCadenaTraduccion(783) + " (" + mvarCadenaTraduccion(148) + ")"})
                    ' "Stopbits" is a literal. The ModBus page writes "Stop Bits" with a space, so
                    ' consumers that compare description text will not find these equal.
                    Lista_Expr.Add(fComunicacion.cmbComModBus_StopBits.Name, {"Stopbits (" + mvarCadenaTraduccion(148) + ")"})

                    ' Descriptions are joined from translation entries with literal separators.
                    ' With entries A, B and C standing for 133, 604 and 781, the result reads "A B
                    ' 1 (C)".
                    Lista_Expr.Add(fComunicacion.cmbMF20In1_Tipo.Name, {mvarCadenaTraduccion(133) + " " + mvarCadenaTraduccion(604) + " 1 (" + mvarCadenaTraduccion(781) + ")"})
                    ' Within one input block only the leading translation changes. Entry 604 and
                    ' the digit after it name the input, and entry 781 tags the section. With
                    ' entry 597 reading "M" and the others as in the example above, this yields "M
                    ' B 1 (C)".
                    Lista_Expr.Add(fComunicacion.cmbMF20In1_Modo.Name, {mvarCadenaTraduccion(597) + " " + mvarCadenaTraduccion(604) + " 1 (" + mvarCadenaTraduccion(781) + ")"})
                    Lista_Expr.Add(fComunicacion.txtMF20In1_Nombre.Name, {mvarCadenaTraduccion(657) + " " + mvarCadenaTraduccion(604) + " 1 (" + mvarCadenaTraduccion(781) + ")"})
                    Lista_Expr.Add(fComunicacion.nudMF20In1_Temp.Name, {mvarCadenaTraduccion(596) + " " + mvarCadenaTraduccion(604) + " 1 (" + mvarCadenaTraduccion(781) + ")"})
                    Lista_Expr.Add(fComunicacion.nudMF20In1_Remanencia.Name, {mvarCadenaTraduccion(814) + " " + mvarCadenaTraduccion(604) + " 1 (" + mvarCadenaTraduccion(781) + ")"})
                    Lista_Expr.Add(fComunicacion.cmbMF20In1_Funcionalidad.Name, {mvarCadenaTraduccion(598) + " " + mvarCadenaTraduccion(604) + " 1 (" + mvarCadenaTraduccion(781) + ")"})
                    ' The input 2 block repeats input 1 with "2" in place of "1". Each block has
                    ' six fields: type, mode, name, time, remanence and function. A third input
                    ' would need controls with new Names, because keys must be unique.
                    Lista_Expr.Add(fComunicacion.cmbMF20In2_Tipo.Name, {mvarCadenaTraduccion(133) + " " + mvarCadenaTraduccion(604) + " 2 (" + mvarCadenaTraduccion(781) + ")"})
                    Lista_Expr.Add(fComunicacion.cmbMF20In2_Modo.Name, {mvarCadenaTraduccion(597) + " " + mvarCadenaTraduccion(604) + " 2 (" + mvarCadenaTraduccion(781) + ")"})
                    Lista_Expr.Add(fComunicacion.txtMF20In2_Nombre.Name, {mvarCadenaTraduccion(657) + " " + mvarCadenaTraduccion(604) + " 2 (" + mvarCadenaTraduccion(781) + ")"})
                    Lista_Expr.Add(fComunicacion.nudMF20In2_Temp.Name, {mvarCadenaTraduccion(596) + " " + mvarCadenaTraduccion(604) + " 2 (" + mvarCadenaTraduccion(781) + ")"})
                    Lista_Expr.Add(fComunicacion.nudMF20In2_Remanencia.Name, {mvarCadenaTraduccion(814) + " " + mvarCadenaTraduccion(604) + " 2 (" + mvarCadenaTraduccion(781) + ")"})
                    Lista_Expr.Add(fComunicacion.cmbMF20In2_Funcionalidad.Name, {mvarCadenaTraduccion(598) + " " + mvarCadenaTraduccion(604) + " 2 (" + mvarCadenaTraduccion(781) + ")"})
                    ' Outputs use translation 788 where inputs use 604, and each output block has
                    ' only four fields. There is no type or remanence entry for outputs.
                    Lista_Expr.Add(fComunicacion.cmbMF20Out1_Funcionalidad.Name, {mvarCadenaTraduccion(598) + " " + mvarCadenaTraduccion(788) + " 1 (" + mvarCadenaTraduccion(781) + ")"})
                    Lista_Expr.Add(fComunicacion.cmbMF20Out1_Modo.Name, {mvarCadenaTraduccion(597) + " " + mvarCadenaTraduccion(788) + " 1 (" + mvarCadenaTraduccion(781) + ")"})
                    Lista_Expr.Add(fComunicacion.txtMF20Out1_Nombre.Name, {mvarCadenaTraduccion(657) + " " + mvarCadenaTraduccion(788) + " 1 (" + mvarCadenaTraduccion(781) + ")"})
                    Lista_Expr.Add(fComunicacion.nudMF20Out1_Temp.Name, {mvarCadenaTraduccion(596) + " " + mvarCadenaTraduccion(788) + " 1 (" + mvarCadenaTraduccion(781) + ")"})
                    Lista_Expr.Add(fComunicacion.cmbMF20Out2_Funcionalidad.Name, {mvarCadenaTraduccion(598) + " " + mvarCadenaTraduccion(788) + " 2 (" + mvarCadenaTraduccion(781) + ")"})
                    Lista_Expr.Add(fComunicacion.cmbMF20Out2_Modo.Name, {mvarCadenaTraduccion(597) + " " + mvarCadenaTraduccion(788) + " 2 (" + mvarCadenaTraduccion(781) + ")"})
                    Lista_Expr.Add(fComunicacion.txtMF20Out2_Nombre.Name, {mvarCadenaTraduccion(657) + " " + mvarCadenaTraduccion(788) + " 2 (" + mvarCadenaTraduccion(781) + ")"})
                    Lista_Expr.Add(fComunicacion.nudMF20Out2_Temp.Name, {mvarCadenaTraduccion(596) + " " + mvarCadenaTraduccion(788) + " 2 (" + mvarCadenaTraduccion(781) + ")"})

                ' This page is matched only by its literal label, with no form-name alternative.
                ' Its controls come from fComunicacion, the same form used by the "Comunicacion"
                ' page, so both pages describe parts of one form.
                Case "Ais"
                    ' Only the translated part is lower-cased; the "AIS " prefix keeps its case.
                    Lista_Expr.Add(fComunicacion.chkAISactivado.Name, {"AIS " + LCase(mvarCadenaTraduccion(889))})
                    ' The AIS entries use translation 266 as their section tag, not 148, so the
                    ' same form shows two different section names depending on the page requested.
                    Lista_Expr.Add(fComunicacion.chkComMsg21.Name, {mvarCadenaTraduccion(15) + " (" + mvarCadenaTraduccion(266) + ")"})
                    Lista_Expr.Add(fComunicacion.cmbComAisTipoMsg6s.Name, {mvarCadenaTraduccion(14) + " (" + mvarCadenaTraduccion(266) + ")"})
                    Lista_Expr.Add(fComunicacion.chkComZonaBalizaje.Name, {mvarCadenaTraduccion(777) + " (" + mvarCadenaTraduccion(266) + ")"})
                    ' Ports 1 to 3 get the literal "(AIS)" tag rather than translation 266, so
                    ' these twelve entries read the same in every language except for the leading
                    ' field word.
                    Lista_Expr.Add(fComunicacion.cmbAisExt1_Funcionalidad.Name, {mvarCadenaTraduccion(598) + " 1 (AIS)"})
                    Lista_Expr.Add(fComunicacion.cmbAisExt1_Modo.Name, {mvarCadenaTraduccion(597) + " 1 (AIS)"})
                    ' No space is placed before "(s)". With entry 596 equal to "T", this yields
                    ' "T(s) 1 (AIS)", and the minutes line below yields "T(min) 1 (AIS)".
                    Lista_Expr.Add(fComunicacion.nudAisExt1_Temp.Name, {mvarCadenaTraduccion(596) + "(s) 1 (AIS)"})
                    ' Seconds and minutes fields share translation 596, and only the unit marker
                    ' tells them apart. Port 1 gives "T(s) 1 (AIS)" and "T(min) 1 (AIS)" when
                    ' entry 596 is "T".
                    Lista_Expr.Add(fComunicacion.nudAisExt1_TempMinutos.Name, {mvarCadenaTraduccion(596) + "(min) 1 (AIS)"})
                    Lista_Expr.Add(fComunicacion.txtAisExt1_Nombre.Name, {mvarCadenaTraduccion(657) + " 1 (AIS)"})
                    Lista_Expr.Add(fComunicacion.cmbAisExt2_Funcionalidad.Name, {mvarCadenaTraduccion(598) + " 2 (AIS)"})
                    Lista_Expr.Add(fComunicacion.cmbAisExt2_Modo.Name, {mvarCadenaTraduccion(597) + " 2 (AIS)"})
                    Lista_Expr.Add(fComunicacion.nudAisExt2_Temp.Name, {mvarCadenaTraduccion(596) + "(s) 2 (AIS)"})
                    Lista_Expr.Add(fComunicacion.nudAisExt2_TempMinutos.Name, {mvarCadenaTraduccion(596) + "(min) 2 (AIS)"})
                    Lista_Expr.Add(fComunicacion.txtAisExt2_Nombre.Name, {mvarCadenaTraduccion(657) + " 2 (AIS)"})
                    Lista_Expr.Add(fComunicacion.cmbAisExt3_Funcionalidad.Name, {mvarCadenaTraduccion(598) + " 3 (AIS)"})
                    Lista_Expr.Add(fComunicacion.cmbAisExt3_Modo.Name, {mvarCadenaTraduccion(597) + " 3 (AIS)"})
                    Lista_Expr.Add(fComunicacion.nudAisExt3_Temp.Name, {mvarCadenaTraduccion(596) + "(s) 3 (AIS)"})
                    Lista_Expr.Add(fComunicacion.nudAisExt3_TempMinutos.Name, {mvarCadenaTraduccion(596) + "(min) 3 (AIS)"})
                    Lista_Expr.Add(fComunicacion.txtAisExt3_Nombre.Name, {mvarCadenaTraduccion(657) + " 3 (AIS)"})
                    ' This description is a literal Spanish phrase with no translation lookup, so
                    ' it stays the same whatever language is loaded.
                    Lista_Expr.Add(fComunicacion.nudProBateriaAIS.Name, {"Límite batería AIS"})
                    ' The station number field is listed only when mvarTipoBaliza is 4. For every
                    ' other value this page has one entry fewer.
                    If mvarTipoBaliza = TIPO_BALIZA.MF20 Then Lista_Expr.Add(fComunicacion.nudAisNumEstacion.Name, {mvarCadenaTraduccion(624)})
                ' Like "Ais", this page reads its controls from fComunicacion and is matched only
                ' by its literal label. It yields two entries.
                Case "IR"
                    Lista_Expr.Add(fComunicacion.txtComIrPassMF20.Name, {mvarCadenaTraduccion(8) + " (IR)"})
                    ' Translation 54 also labels nudProIrdaWakeUpMando on "ConfigPro", where it
                    ' has no section tag. Here the literal "(IR)" keeps the two apart.
                    Lista_Expr.Add(fComunicacion.nudComIrWakeUpMF20.Name, {mvarCadenaTraduccion(54) + " (IR)"})
                ' Every Iridium entry ends with the literal "(IRIDIUM)", with the port number
                ' placed before it when there is one. None of these entries uses a translated
                ' section tag.
                Case "Iridium"
                    Lista_Expr.Add(fIridium.nudIridiumExt1_Temp.Name, {mvarCadenaTraduccion(596) + " 1 (IRIDIUM)"})
                    Lista_Expr.Add(fIridium.cmbIridiumExt1_Modo.Name, {mvarCadenaTraduccion(597) + " 1 (IRIDIUM)"})
                    Lista_Expr.Add(fIridium.cmbIridiumExt1_Funcionalidad.Name, {mvarCadenaTraduccion(598) + " 1 (IRIDIUM)"})
                    ' Like Label41 on "Comunicacion", the ON and OFF descriptions copy Label7.Text
                    ' and Label3.Text as they read when the method runs. If the form has not set
                    ' those labels yet, the description carries whatever text they hold.
                    Lista_Expr.Add(fIridium.nudIridiumON.Name, {fIridium.Label7.Text + " (IRIDIUM)"})
                    Lista_Expr.Add(fIridium.nudIridiumOFF.Name, {fIridium.Label3.Text + " (IRIDIUM)"})
                    ' The date picker gets one descriptive entry. The hibernation date pickers on
                    ' "Fotocelula" each map to two device keys instead.
                    Lista_Expr.Add(fIridium.dtpIridium_FechaFinServicio.Name, {mvarCadenaTraduccion(763) + " (IRIDIUM)"})
                    Lista_Expr.Add(fIridium.cmbIridiumHardwardPeriferico.Name, {mvarCadenaTraduccion(600) + " (IRIDIUM)"})
                    Lista_Expr.Add(fIridium.cmbIridiumMonitoreoTelecontrol.Name, {mvarCadenaTraduccion(599) + " (IRIDIUM)"})
                    ' Translation 595 also labels cmbGsmFrecuenciaSmsDia on "GSM", and 594 labels
                    ' the SMS count fields on "GSM" and "IOT". The section tag is the only
                    ' difference between them.
                    Lista_Expr.Add(fIridium.cmbIridiumFrecuenciaSbdDia.Name, {mvarCadenaTraduccion(595) + " (IRIDIUM)"})
                    Lista_Expr.Add(fIridium.nudIridiumCantidadSbdDia.Name, {mvarCadenaTraduccion(594) + " (IRIDIUM)"})
                    Lista_Expr.Add(fIridium.txtIridiumPassTelemando.Name, {mvarCadenaTraduccion(593) + " (IRIDIUM)"})
                    Lista_Expr.Add(fIridium.nudIridiumExt2_Temp.Name, {mvarCadenaTraduccion(596) + " 2 (IRIDIUM)"})
                    Lista_Expr.Add(fIridium.cmbIridiumExt2_Modo.Name, {mvarCadenaTraduccion(597) + " 2 (IRIDIUM)"})
                    Lista_Expr.Add(fIridium.cmbIridiumExt2_Funcionalidad.Name, {mvarCadenaTraduccion(598) + " 2 (IRIDIUM)"})
                    Lista_Expr.Add(fIridium.nudIridiumExt3_Temp.Name, {mvarCadenaTraduccion(596) + " 3 (IRIDIUM)"})
                    Lista_Expr.Add(fIridium.cmbIridiumExt3_Modo.Name, {mvarCadenaTraduccion(597) + " 3 (IRIDIUM)"})
                    Lista_Expr.Add(fIridium.cmbIridiumExt3_Funcionalidad.Name, {mvarCadenaTraduccion(598) + " 3 (IRIDIUM)"})
                    ' The station number here uses translation 624, the same entry the AIS station
                    ' field uses without a suffix. IOT, GSM, LAN and Radio label their station
                    ' numbers with 716.
                    Lista_Expr.Add(fIridium.nudIridiumNumEstacion.Name, {mvarCadenaTraduccion(624) + " (IRIDIUM)"})
                    ' The same control Names appear on other forms. Keys hold only the Name, not
                    ' the form, so the forms cannot be told apart by key; two controls with the
                    ' same Name added in one Case would throw.
                    Lista_Expr.Add(fIridium.nudAisExt1_TempMinutos.Name, {mvarCadenaTraduccion(596) + "(min) 1 (IRIDIUM)"})
                    ' Here each port has a minutes entry and a name entry. The "IOT", "GSM",
                    ' "Radio" and "ModBus" pages list these minutes fields but not the matching
                    ' txtAisExt name boxes.
                    Lista_Expr.Add(fIridium.txtAisExt1_Nombre.Name, {mvarCadenaTraduccion(657) + " 1 (IRIDIUM)"})
                    Lista_Expr.Add(fIridium.nudAisExt2_TempMinutos.Name, {mvarCadenaTraduccion(596) + "(min) 2 (IRIDIUM)"})
                    Lista_Expr.Add(fIridium.txtAisExt2_Nombre.Name, {mvarCadenaTraduccion(657) + " 2 (IRIDIUM)"})
                    Lista_Expr.Add(fIridium.nudAisExt3_TempMinutos.Name, {mvarCadenaTraduccion(596) + "(min) 3 (IRIDIUM)"})
                    Lista_Expr.Add(fIridium.txtAisExt3_Nombre.Name, {mvarCadenaTraduccion(657) + " 3 (IRIDIUM)"})
                ' All IOT entries end with the literal "(IOT)" tag. Several controls carry
                ' GSM-style Names, and they do not clash with the "GSM" page because each call
                ' builds its list for a single page.
                Case "IOT"
                    Lista_Expr.Add(fIOT.cmbGsmExt1_Funcionalidad.Name, {mvarCadenaTraduccion(598) + " 1 (IOT)"})
                    Lista_Expr.Add(fIOT.cmbGsmExt1_Modo.Name, {mvarCadenaTraduccion(597) + " 1 (IOT)"})
                    ' The name control for each port is a combo box here, but it gets the same
                    ' translation 657 as the name text boxes on other pages.
                    Lista_Expr.Add(fIOT.cmbGsmExt1_Nombre.Name, {mvarCadenaTraduccion(657) + " 1 (IOT)"})
                    Lista_Expr.Add(fIOT.cmbGsmExt2_Funcionalidad.Name, {mvarCadenaTraduccion(598) + " 2 (IOT)"})
                    Lista_Expr.Add(fIOT.cmbGsmExt2_Modo.Name, {mvarCadenaTraduccion(597) + " 2 (IOT)"})
                    Lista_Expr.Add(fIOT.cmbGsmExt2_Nombre.Name, {mvarCadenaTraduccion(657) + " 2 (IOT)"})
                    Lista_Expr.Add(fIOT.cmbGsmExt3_Funcionalidad.Name, {mvarCadenaTraduccion(598) + " 3 (IOT)"})
                    Lista_Expr.Add(fIOT.cmbGsmExt3_Modo.Name, {mvarCadenaTraduccion(597) + " 3 (IOT)"})
                    Lista_Expr.Add(fIOT.cmbGsmExt3_Nombre.Name, {mvarCadenaTraduccion(657) + " 3 (IOT)"})
                    ' Translation 834 also labels nudLanFrecuenciaTXstatus on "LAN". The tag is
                    ' the only part that differs.
                    Lista_Expr.Add(fIOT.nudGsmFrecuenciaTXstatus.Name, {mvarCadenaTraduccion(834) + " (IOT)"})
                    Lista_Expr.Add(fIOT.cmbGsmHardwardPeriferico.Name, {mvarCadenaTraduccion(600) + " (IOT)"})
                    Lista_Expr.Add(fIOT.nudGsmCantidadSmsDia.Name, {mvarCadenaTraduccion(594) + " (IOT)"})
                    Lista_Expr.Add(fIOT.nudGsmExt1_Temp.Name, {mvarCadenaTraduccion(596) + " 1 (IOT)"})
                    Lista_Expr.Add(fIOT.nudGsmExt2_Temp.Name, {mvarCadenaTraduccion(596) + " 2 (IOT)"})
                    Lista_Expr.Add(fIOT.nudGsmExt3_Temp.Name, {mvarCadenaTraduccion(596) + " 3 (IOT)"})
                    ' The station number uses translation 716, the same entry used on "GSM", "LAN"
                    ' and "Radio". AIS and Iridium use 624 instead.
                    Lista_Expr.Add(fIOT.nudGsmNumEstacion.Name, {mvarCadenaTraduccion(716) + " (IOT)"})
                    Lista_Expr.Add(fIOT.nudGsmOFF.Name, {mvarCadenaTraduccion(652) + " (IOT)"})
                    ' ON is added after OFF, but the output follows sorted key order, so nudGsmOFF
                    ' still comes before nudGsmON when the list is enumerated.
                    Lista_Expr.Add(fIOT.nudGsmON.Name, {mvarCadenaTraduccion(651) + " (IOT)"})
                    ' These entries carry only the section suffix, so the description starts with
                    ' a space and names no field.
                    Lista_Expr.Add(fIOT.txtGsmAPN.Name, {" (IOT)"})
                    Lista_Expr.Add(fIOT.txtGsmPass.Name, {" (IOT)"})
                    Lista_Expr.Add(fIOT.txtGsmPassGPRS.Name, {" (IOT)"})
                    Lista_Expr.Add(fIOT.txtGsmPIN.Name, {" (IOT)"})
                    Lista_Expr.Add(fIOT.txtGsmPUK.Name, {" (IOT)"})
                    Lista_Expr.Add(fIOT.txtGsmUsuarioGPRS.Name, {" (IOT)"})
                    ' The server address, port, password, user and MQTT path each have their own
                    ' translation and the "(IOT)" tag. The credential text boxes above have only
                    ' the tag.
                    Lista_Expr.Add(fIOT.txtGsmServ_Direccion.Name, {mvarCadenaTraduccion(836) + " (IOT)"})
                    Lista_Expr.Add(fIOT.nudGsmServ_Puerto.Name, {mvarCadenaTraduccion(837) + " (IOT)"})
                    Lista_Expr.Add(fIOT.txtGsmServ_Password.Name, {mvarCadenaTraduccion(839) + " (IOT)"})
                    Lista_Expr.Add(fIOT.txtGsmServ_Usuario.Name, {mvarCadenaTraduccion(838) + " (IOT)"})
                    Lista_Expr.Add(fIOT.txtGsmServ_RutaMQTT.Name, {mvarCadenaTraduccion(840) + " (IOT)"})
                    Lista_Expr.Add(fIOT.cmbGsmAutenticarAPN.Name, {mvarCadenaTraduccion(835) + " (IOT)"})

                    ' Both radio buttons have the same value " (IOT)", so they cannot be told
                    ' apart by description alone, only by key.
                    Lista_Expr.Add(fIOT.rbtnIoT_Auto.Name, {" (IOT)"})
                    Lista_Expr.Add(fIOT.rbtnIoT_Off.Name, {" (IOT)"})
                    Lista_Expr.Add(fIOT.cmbIOTtiempoDRX.Name, {" (IOT)"})
                    Lista_Expr.Add(fIOT.cmbIOTtiempoPag_eMTC.Name, {" (IOT)"})
                    Lista_Expr.Add(fIOT.cmbIOTtiempoPag_IOT.Name, {" (IOT)"})
                    Lista_Expr.Add(fIOT.txtIdMQTT.Name, {" (IOT)"})
                    ' This is the only IOT description that is literal text before the tag. It
                    ' reads the same in every language.
                    Lista_Expr.Add(fIOT.chkIotSSL.Name, {"SSL (IOT)"})
                    ' Minutes fields exist for ports 1 to 3 on this page, each labelled with
                    ' translation 596 and the unit marker "(min)".
                    Lista_Expr.Add(fIOT.nudAisExt1_TempMinutos.Name, {mvarCadenaTraduccion(596) + "(min) 1 (IOT)"})
                    Lista_Expr.Add(fIOT.nudAisExt2_TempMinutos.Name, {mvarCadenaTraduccion(596) + "(min) 2 (IOT)"})
                    Lista_Expr.Add(fIOT.nudAisExt3_TempMinutos.Name, {mvarCadenaTraduccion(596) + "(min) 3 (IOT)"})
                Case "GSM"
                    ' Many GSM entries carry an empty description. The entry marks the control as
                    ' part of this page but gives no readable text.
                    Lista_Expr.Add(fGSM.chkGsmControl1.Name, {""})
                    ' The empty-text entries still need unique Names. Two GSM controls with the
                    ' same Name would throw in Add and lose the whole page.
                    Lista_Expr.Add(fGSM.chkGsmControl2.Name, {""})
                    Lista_Expr.Add(fGSM.chkGsmDest1.Name, {""})
                    ' Sorting is by key, so the Dest10 controls come between Dest1 and Dest2 when
                    ' the list is enumerated. The character '1' sorts before '2', which gives
                    ' chkGsmDest1, chkGsmDest10, chkGsmDest2.
                    Lista_Expr.Add(fGSM.chkGsmDest10.Name, {""})
                    Lista_Expr.Add(fGSM.chkGsmDest2.Name, {""})
                    Lista_Expr.Add(fGSM.chkGsmDest3.Name, {""})
                    Lista_Expr.Add(fGSM.chkGsmDest4.Name, {""})
                    Lista_Expr.Add(fGSM.chkGsmDest5.Name, {""})
                    Lista_Expr.Add(fGSM.chkGsmDest6.Name, {""})
                    Lista_Expr.Add(fGSM.chkGsmDest7.Name, {""})
                    Lista_Expr.Add(fGSM.chkGsmDest8.Name, {""})
                    Lista_Expr.Add(fGSM.chkGsmDest9.Name, {""})
                    Lista_Expr.Add(fGSM.chkGsmEstado1.Name, {""})
                    Lista_Expr.Add(fGSM.chkGsmEstado10.Name, {""})
                    ' The status check boxes run from 1 to 12, while the destination fields below
                    ' run from 1 to 10. Each one is a separate Add, so changing a range means
                    ' adding or removing lines.
                    Lista_Expr.Add(fGSM.chkGsmEstado11.Name, {""})
                    Lista_Expr.Add(fGSM.chkGsmEstado12.Name, {""})
                    Lista_Expr.Add(fGSM.chkGsmEstado2.Name, {""})
                    Lista_Expr.Add(fGSM.chkGsmEstado3.Name, {""})
                    Lista_Expr.Add(fGSM.chkGsmEstado4.Name, {""})
                    Lista_Expr.Add(fGSM.chkGsmEstado5.Name, {""})
                    Lista_Expr.Add(fGSM.chkGsmEstado6.Name, {""})
                    Lista_Expr.Add(fGSM.chkGsmEstado7.Name, {""})
                    Lista_Expr.Add(fGSM.chkGsmEstado8.Name, {""})
                    Lista_Expr.Add(fGSM.chkGsmEstado9.Name, {""})
                    ' Apart from the minutes entries at the end, the port, frequency, count, time,
                    ' station, ON, OFF and GPRS port fields are the only GSM entries with readable
                    ' text. All of them end with the literal "(GSM)".
                    Lista_Expr.Add(fGSM.cmbGsmExt1_Funcionalidad.Name, {mvarCadenaTraduccion(598) + " 1 (GSM)"})
                    Lista_Expr.Add(fGSM.cmbGsmExt1_Modo.Name, {mvarCadenaTraduccion(597) + " 1 (GSM)"})
                    Lista_Expr.Add(fGSM.cmbGsmExt1_Nombre.Name, {mvarCadenaTraduccion(657) + " 1 (GSM)"})
                    Lista_Expr.Add(fGSM.cmbGsmExt2_Funcionalidad.Name, {mvarCadenaTraduccion(598) + " 2 (GSM)"})
                    Lista_Expr.Add(fGSM.cmbGsmExt2_Modo.Name, {mvarCadenaTraduccion(597) + " 2 (GSM)"})
                    Lista_Expr.Add(fGSM.cmbGsmExt2_Nombre.Name, {mvarCadenaTraduccion(657) + " 2 (GSM)"})
                    Lista_Expr.Add(fGSM.cmbGsmExt3_Funcionalidad.Name, {mvarCadenaTraduccion(598) + " 3 (GSM)"})
                    Lista_Expr.Add(fGSM.cmbGsmExt3_Modo.Name, {mvarCadenaTraduccion(597) + " 3 (GSM)"})
                    Lista_Expr.Add(fGSM.cmbGsmExt3_Nombre.Name, {mvarCadenaTraduccion(657) + " 3 (GSM)"})
                    ' The frequency field on this page is a combo box, while its IOT counterpart
                    ' is the numeric nudGsmFrecuenciaTXstatus with a different translation.
                    Lista_Expr.Add(fGSM.cmbGsmFrecuenciaSmsDia.Name, {mvarCadenaTraduccion(595) + " (GSM)"})
                    Lista_Expr.Add(fGSM.cmbGsmHardwardPeriferico.Name, {mvarCadenaTraduccion(600) + " (GSM)"})
                    Lista_Expr.Add(fGSM.nudGsmCantidadSmsDia.Name, {mvarCadenaTraduccion(594) + " (GSM)"})
                    Lista_Expr.Add(fGSM.nudGsmExt1_Temp.Name, {mvarCadenaTraduccion(596) + " 1 (GSM)"})
                    Lista_Expr.Add(fGSM.nudGsmExt2_Temp.Name, {mvarCadenaTraduccion(596) + " 2 (GSM)"})
                    Lista_Expr.Add(fGSM.nudGsmExt3_Temp.Name, {mvarCadenaTraduccion(596) + " 3 (GSM)"})
                    Lista_Expr.Add(fGSM.nudGsmNumEstacion.Name, {mvarCadenaTraduccion(716) + " (GSM)"})
                    Lista_Expr.Add(fGSM.nudGsmOFF.Name, {mvarCadenaTraduccion(652) + " (GSM)"})
                    Lista_Expr.Add(fGSM.nudGsmON.Name, {mvarCadenaTraduccion(651) + " (GSM)"})
                    ' Translation 654 is used only on this page, for the GPRS port.
                    Lista_Expr.Add(fGSM.nudGsmPuertoGprs.Name, {mvarCadenaTraduccion(654) + " (GSM)"})
                    ' On "GSM" the APN box gets an empty string, while on "IOT" txtGsmAPN gets "
                    ' (IOT)". A consumer that tests for empty text will treat the two differently.
                    Lista_Expr.Add(fGSM.txtGsmAPN.Name, {""})
                    ' The two control entries have three fields each: destination, name and
                    ' number. Each destination slot has four: a check box, description, name and
                    ' number.
                    Lista_Expr.Add(fGSM.txtGsmControlDest1.Name, {""})
                    Lista_Expr.Add(fGSM.txtGsmControlDest2.Name, {""})
                    Lista_Expr.Add(fGSM.txtGsmControlNombre1.Name, {""})
                    Lista_Expr.Add(fGSM.txtGsmControlNombre2.Name, {""})
                    Lista_Expr.Add(fGSM.txtGsmControlNum1.Name, {""})
                    Lista_Expr.Add(fGSM.txtGsmControlNum2.Name, {""})
                    Lista_Expr.Add(fGSM.txtGsmDestDesc1.Name, {""})
                    Lista_Expr.Add(fGSM.txtGsmDestDesc10.Name, {""})
                    Lista_Expr.Add(fGSM.txtGsmDestDesc2.Name, {""})
                    Lista_Expr.Add(fGSM.txtGsmDestDesc3.Name, {""})
                    Lista_Expr.Add(fGSM.txtGsmDestDesc4.Name, {""})
                    Lista_Expr.Add(fGSM.txtGsmDestDesc5.Name, {""})
                    Lista_Expr.Add(fGSM.txtGsmDestDesc6.Name, {""})
                    Lista_Expr.Add(fGSM.txtGsmDestDesc7.Name, {""})
                    Lista_Expr.Add(fGSM.txtGsmDestDesc8.Name, {""})
                    Lista_Expr.Add(fGSM.txtGsmDestDesc9.Name, {""})
                    Lista_Expr.Add(fGSM.txtGsmDestNombre1.Name, {""})
                    Lista_Expr.Add(fGSM.txtGsmDestNombre10.Name, {""})
                    Lista_Expr.Add(fGSM.txtGsmDestNombre2.Name, {""})
                    Lista_Expr.Add(fGSM.txtGsmDestNombre3.Name, {""})
                    Lista_Expr.Add(fGSM.txtGsmDestNombre4.Name, {""})
                    Lista_Expr.Add(fGSM.txtGsmDestNombre5.Name, {""})
                    Lista_Expr.Add(fGSM.txtGsmDestNombre6.Name, {""})
                    Lista_Expr.Add(fGSM.txtGsmDestNombre7.Name, {""})
                    Lista_Expr.Add(fGSM.txtGsmDestNombre8.Name, {""})
                    Lista_Expr.Add(fGSM.txtGsmDestNombre9.Name, {""})
                    Lista_Expr.Add(fGSM.txtGsmDestNum1.Name, {""})
                    Lista_Expr.Add(fGSM.txtGsmDestNum10.Name, {""})
                    Lista_Expr.Add(fGSM.txtGsmDestNum2.Name, {""})
                    Lista_Expr.Add(fGSM.txtGsmDestNum3.Name, {""})
                    Lista_Expr.Add(fGSM.txtGsmDestNum4.Name, {""})
                    Lista_Expr.Add(fGSM.txtGsmDestNum5.Name, {""})
                    Lista_Expr.Add(fGSM.txtGsmDestNum6.Name, {""})
                    Lista_Expr.Add(fGSM.txtGsmDestNum7.Name, {""})
                    Lista_Expr.Add(fGSM.txtGsmDestNum8.Name, {""})
                    Lista_Expr.Add(fGSM.txtGsmDestNum9.Name, {""})
                    ' The GPRS server IP box has an empty description. Its IOT counterpart
                    ' txtGsmServ_Direccion is labelled with translation 836.
                    Lista_Expr.Add(fGSM.txtGsmIPservidorGPRS.Name, {""})
                    Lista_Expr.Add(fGSM.txtGsmPass.Name, {""})
                    Lista_Expr.Add(fGSM.txtGsmPassGPRS.Name, {""})
                    Lista_Expr.Add(fGSM.txtGsmPIN.Name, {""})
                    Lista_Expr.Add(fGSM.txtGsmPUK.Name, {""})
                    Lista_Expr.Add(fGSM.txtGsmUsuarioGPRS.Name, {""})
                    ' The minutes fields follow the same pattern as on the other communication
                    ' pages, ending here with "(GSM)".
                    Lista_Expr.Add(fGSM.nudAisExt1_TempMinutos.Name, {mvarCadenaTraduccion(596) + "(min) 1 (GSM)"})
                    Lista_Expr.Add(fGSM.nudAisExt2_TempMinutos.Name, {mvarCadenaTraduccion(596) + "(min) 2 (GSM)"})
                    Lista_Expr.Add(fGSM.nudAisExt3_TempMinutos.Name, {mvarCadenaTraduccion(596) + "(min) 3 (GSM)"})
                ' The LAN page reads its controls from fLAN and is matched only by its literal
                ' label. Most entries are one translation plus the literal "(LAN)".
                Case "LAN"
                    ' The client and server radio buttons are separate entries with their own
                    ' translations, so a consumer can describe either choice on its own.
                    Lista_Expr.Add(fLAN.rbtnLanClienteTCP.Name, {mvarCadenaTraduccion(894) + " (LAN)"})
                    Lista_Expr.Add(fLAN.rbtnLanServidorTCP.Name, {mvarCadenaTraduccion(895) + " (LAN)"})
                    Lista_Expr.Add(fLAN.txtLanClienteIP.Name, {mvarCadenaTraduccion(896) + " (LAN)"})
                    Lista_Expr.Add(fLAN.nudLanClientePuerto.Name, {mvarCadenaTraduccion(897) + " (LAN)"})
                    Lista_Expr.Add(fLAN.txtLanServidorIP.Name, {mvarCadenaTraduccion(899) + " (LAN)"})
                    Lista_Expr.Add(fLAN.nudLanServidorPuerto.Name, {mvarCadenaTraduccion(898) + " (LAN)"})
                    Lista_Expr.Add(fLAN.rbtnLanIpEstatica.Name, {mvarCadenaTraduccion(905) + " (LAN)"})
                    ' "DHCP" is a literal, while the static IP radio button above uses translation
                    ' 905. The two options are labelled differently across languages.
                    Lista_Expr.Add(fLAN.rbtnLanDHCP.Name, {"DHCP (LAN)"})
                    ' The module IP, mask, gateway and DNS fields take translations 900 to 903 in
                    ' that order, each followed by "(LAN)".
                    Lista_Expr.Add(fLAN.txtLanModulo_IP.Name, {mvarCadenaTraduccion(900) + " (LAN)"})
                    Lista_Expr.Add(fLAN.txtLanModulo_Mascara.Name, {mvarCadenaTraduccion(901) + " (LAN)"})
                    Lista_Expr.Add(fLAN.txtLanModulo_Gateway.Name, {mvarCadenaTraduccion(902) + " (LAN)"})
                    Lista_Expr.Add(fLAN.txtLanModulo_Dns.Name, {mvarCadenaTraduccion(903) + " (LAN)"})


                    ' These three Modbus entries use the translated 148 tag, not "(LAN)". Their
                    ' descriptions therefore match those of the Comunicacion page exactly, and
                    ' only the key, meaning the control Name on fLAN, differs.
                    Lista_Expr.Add(fLAN.cmbLanModBus_Baudios.Name, {mvarCadenaTraduccion(782) + " (" + mvarCadenaTraduccion(148) + ")"})
                    Lista_Expr.Add(fLAN.cmbLanModBus_Paridad.Name, {mvarCadenaTraduccion(783) + " (" + mvarCadenaTraduccion(148) + ")"})
                    Lista_Expr.Add(fLAN.cmbLanModBus_StopBits.Name, {"Stopbits (" + mvarCadenaTraduccion(148) + ")"})
                    ' "Pass (LAN)" and "Keep alive (LAN)" below are literal and are not
                    ' translated.
                    Lista_Expr.Add(fLAN.txtLanPass.Name, {"Pass (LAN)"})
                    Lista_Expr.Add(fLAN.nudLanNumEstacion.Name, {mvarCadenaTraduccion(716) + " (LAN)"})
                    Lista_Expr.Add(fLAN.nudLanFrecuenciaTXstatus.Name, {mvarCadenaTraduccion(834) + " (LAN)"})
                    Lista_Expr.Add(fLAN.nudLanKeepAlive.Name, {"Keep alive (LAN)"})
                ' Every Radio entry ends with the literal "(RADIO)". The control count per port is
                ' the same as on "GSM": function, mode, time and name.
                Case "Radio"
                    Lista_Expr.Add(fRadio.nudRadioIdRadio.Name, {mvarCadenaTraduccion(712) + " (RADIO)"})
                    Lista_Expr.Add(fRadio.nudRadioIdRed.Name, {mvarCadenaTraduccion(713) + " (RADIO)"})
                    Lista_Expr.Add(fRadio.cmbRadioPotencia.Name, {mvarCadenaTraduccion(714) + " (RADIO)"})
                    Lista_Expr.Add(fRadio.nudRadioMinutosSinConexionCoord.Name, {mvarCadenaTraduccion(715) + " (RADIO)"})
                    ' Entries are grouped by field type rather than by port. Sorting by key means
                    ' this grouping does not show in the output.
                    Lista_Expr.Add(fRadio.cmbRadioExt1_Funcionalidad.Name, {mvarCadenaTraduccion(598) + " 1 (RADIO)"})
                    Lista_Expr.Add(fRadio.cmbRadioExt2_Funcionalidad.Name, {mvarCadenaTraduccion(598) + " 2 (RADIO)"})
                    Lista_Expr.Add(fRadio.cmbRadioExt3_Funcionalidad.Name, {mvarCadenaTraduccion(598) + " 3 (RADIO)"})
                    Lista_Expr.Add(fRadio.cmbRadioExt1_Modo.Name, {mvarCadenaTraduccion(597) + " 1 (RADIO)"})
                    Lista_Expr.Add(fRadio.cmbRadioExt2_Modo.Name, {mvarCadenaTraduccion(597) + " 2 (RADIO)"})
                    Lista_Expr.Add(fRadio.cmbRadioExt3_Modo.Name, {mvarCadenaTraduccion(597) + " 3 (RADIO)"})
                    Lista_Expr.Add(fRadio.nudRadioExt1_Temp.Name, {mvarCadenaTraduccion(596) + " 1 (RADIO)"})
                    Lista_Expr.Add(fRadio.nudRadioExt2_Temp.Name, {mvarCadenaTraduccion(596) + " 2 (RADIO)"})
                    Lista_Expr.Add(fRadio.nudRadioExt3_Temp.Name, {mvarCadenaTraduccion(596) + " 3 (RADIO)"})
                    Lista_Expr.Add(fRadio.cmbRadioExt1_Nombre.Name, {mvarCadenaTraduccion(657) + " 1 (RADIO)"})
                    Lista_Expr.Add(fRadio.cmbRadioExt2_Nombre.Name, {mvarCadenaTraduccion(657) + " 2 (RADIO)"})
                    Lista_Expr.Add(fRadio.cmbRadioExt3_Nombre.Name, {mvarCadenaTraduccion(657) + " 3 (RADIO)"})
                    Lista_Expr.Add(fRadio.nudRadioNumEstacion.Name, {mvarCadenaTraduccion(716) + " (RADIO)"})
                    ' The PIN field uses translation 717. The GSM PIN box gets an empty
                    ' description, and the IOT one gets only the tag.
                    Lista_Expr.Add(fRadio.txtRadioPIN.Name, {mvarCadenaTraduccion(717) + " (RADIO)"})
                    Lista_Expr.Add(fRadio.cmbRadioHardwardPeriferico.Name, {mvarCadenaTraduccion(600) + " (RADIO)"})
                    Lista_Expr.Add(fRadio.nudRadioTiempoReset.Name, {mvarCadenaTraduccion(727) + " (RADIO)"})
                    ' The minutes fields for ports 1 to 3 end the page. Their Names match those on
                    ' the other communication forms, and that is allowed because each page builds
                    ' its own list.
                    Lista_Expr.Add(fRadio.nudAisExt1_TempMinutos.Name, {mvarCadenaTraduccion(596) + "(min) 1 (RADIO)"})
                    Lista_Expr.Add(fRadio.nudAisExt2_TempMinutos.Name, {mvarCadenaTraduccion(596) + "(min) 2 (RADIO)"})
                    Lista_Expr.Add(fRadio.nudAisExt3_TempMinutos.Name, {mvarCadenaTraduccion(596) + "(min) 3 (RADIO)"})

                ' Every ModBus entry ends with the literal "(MODBUS)", unlike the Modbus fields on
                ' "Comunicacion" and "LAN", which use the translated 148 tag.
                Case "ModBus"
                    ' Translation 9 labels the id here, while the Comunicacion id field uses the
                    ' literal "ID modbus".
                    Lista_Expr.Add(fModBus.nudIdModbus.Name, {mvarCadenaTraduccion(9) + " (MODBUS)"})
                    Lista_Expr.Add(fModBus.cmbModBus_Baudios.Name, {mvarCadenaTraduccion(782) + " (MODBUS)"})
                    Lista_Expr.Add(fModBus.cmbModBus_Paridad.Name, {mvarCadenaTraduccion(783) + " (MODBUS)"})
                    ' The stop-bits description is the literal "Stop Bits (MODBUS)". It does not
                    ' use a translation.
                    Lista_Expr.Add(fModBus.cmbModbus_StopBits.Name, {"Stop Bits (MODBUS)"})
                    Lista_Expr.Add(fModBus.cmbModbusExt1_Funcionalidad.Name, {mvarCadenaTraduccion(598) + " 1 (MODBUS)"})
                    Lista_Expr.Add(fModBus.cmbModbusExt2_Funcionalidad.Name, {mvarCadenaTraduccion(598) + " 2 (MODBUS)"})
                    Lista_Expr.Add(fModBus.cmbModbusExt3_Funcionalidad.Name, {mvarCadenaTraduccion(598) + " 3 (MODBUS)"})
                    Lista_Expr.Add(fModBus.cmbModbusExt1_Modo.Name, {mvarCadenaTraduccion(597) + " 1 (MODBUS)"})
                    Lista_Expr.Add(fModBus.cmbModbusExt2_Modo.Name, {mvarCadenaTraduccion(597) + " 2 (MODBUS)"})
                    Lista_Expr.Add(fModBus.cmbModbusExt3_Modo.Name, {mvarCadenaTraduccion(597) + " 3 (MODBUS)"})
                    Lista_Expr.Add(fModBus.nudModbusExt1_Temp.Name, {mvarCadenaTraduccion(596) + " 1 (MODBUS)"})
                    Lista_Expr.Add(fModBus.nudModbusExt2_Temp.Name, {mvarCadenaTraduccion(596) + " 2 (MODBUS)"})
                    Lista_Expr.Add(fModBus.nudModbusExt3_Temp.Name, {mvarCadenaTraduccion(596) + " 3 (MODBUS)"})
                    Lista_Expr.Add(fModBus.txtModbusExt1_Nombre.Name, {mvarCadenaTraduccion(657) + " 1 (MODBUS)"})
                    Lista_Expr.Add(fModBus.txtModbusExt2_Nombre.Name, {mvarCadenaTraduccion(657) + " 2 (MODBUS)"})
                    Lista_Expr.Add(fModBus.txtModbusExt3_Nombre.Name, {mvarCadenaTraduccion(657) + " 3 (MODBUS)"})
                    ' This page has minutes entries for ports 1 and 2 only. The other
                    ' communication pages list three.
                    Lista_Expr.Add(fModBus.nudAisExt1_TempMinutos.Name, {mvarCadenaTraduccion(596) + "(min) 1 (MODBUS)"})
                    Lista_Expr.Add(fModBus.nudAisExt2_TempMinutos.Name, {mvarCadenaTraduccion(596) + "(min) 2 (MODBUS)"})

                ' This Case, like "Ritmos", "GPS" and "NomBaliza", follows the two-label rule
                ' described for "Comunicacion".
                Case "Fotocelula", fFotocelula.Name.Substring(3)
                    ' Every descriptive Fotocelula entry uses translation 144 as its section tag,
                    ' except the attenuation, sunrise, sunset and standby entries, which are
                    ' untagged.
                    Lista_Expr.Add(fFotocelula.cmbFotoModoFuncionamiento.Name, {mvarCadenaTraduccion(72) + " (" + mvarCadenaTraduccion(144) + ")"})
                    Lista_Expr.Add(fFotocelula.nudFotoUmbralNoche.Name, {mvarCadenaTraduccion(67) + " (" + mvarCadenaTraduccion(144) + ")"})
                    Lista_Expr.Add(fFotocelula.nudFotoUmbralDia.Name, {mvarCadenaTraduccion(66) + " (" + mvarCadenaTraduccion(144) + ")"})
                    Lista_Expr.Add(fFotocelula.nudFotoRetardoFotocelula.Name, {mvarCadenaTraduccion(65) + " (" + mvarCadenaTraduccion(144) + ")"})
                    ' Within this page some controls map to device keys and others to
                    ' descriptions, so the page mixes both kinds of value just as "Comunicacion"
                    ' does.
                    Lista_Expr.Add(fFotocelula.chkFotoHibernacion.Name, {"cenable_hibernacion"})
                    ' A single date picker maps to two device keys, month first and then day. The
                    ' value array can hold several keys for one control.
                    Lista_Expr.Add(fFotocelula.dtpFotoHibernacion_FechaIni.Name, {"cmes_inicio_hibernacion", "cdia_inicio_hibernacion"})
                    ' The end date also maps to month then day, matching the order of the start
                    ' date. A consumer that pairs keys with date parts by position depends on that
                    ' order.
                    Lista_Expr.Add(fFotocelula.dtpFotoHibernacion_FechaFin.Name, {"cmes_fin_hibernacion", "cdia_fin_hibernacion"})
                    Lista_Expr.Add(fFotocelula.chkFotoRelojAstronomico.Name, {"cenable_reloj_astronomico"})
                    Lista_Expr.Add(fFotocelula.nudFotoOffsetSeguridad.Name, {mvarCadenaTraduccion(570) + " (" + mvarCadenaTraduccion(144) + ")"})
                    ' The attenuation entry has no section tag, so its text is translation 828 on
                    ' its own.
                    Lista_Expr.Add(fFotocelula.nudFotoAtenuacion.Name, {mvarCadenaTraduccion(828)})
                    ' This key is also used by chkFotoRelojAstronomico above. Values may repeat
                    ' across controls; only the keys must differ.
                    Lista_Expr.Add(fFotocelula.cmbFotoMf20RelojAstronomico.Name, {"cenable_reloj_astronomico"})
                    ' Sunrise and sunset both get translation 80, so their descriptions are
                    ' identical and only the keys tell them apart.
                    Lista_Expr.Add(fFotocelula.dtpFotoMf20_Orto.Name, {mvarCadenaTraduccion(80)})
                    Lista_Expr.Add(fFotocelula.dtpFotoMf20_Ocaso.Name, {mvarCadenaTraduccion(80)})
                    ' The standby check box gets translation 940 with no tag.
                    Lista_Expr.Add(fFotocelula.chkMF20_Standby.Name, {mvarCadenaTraduccion(940)})
                ' Ritmos entries use translation 147 as their section tag. The solar block further
                ' down uses an upper-cased 1010 instead.
                Case "Ritmos", fRitmos.Name.Substring(3)
                    Lista_Expr.Add(fRitmos.nudRitmoSeleccionado.Name, {mvarCadenaTraduccion(121) + " (" + mvarCadenaTraduccion(147) + ")"})
                    Lista_Expr.Add(fRitmos.nudRitmoAlcanceMillas.Name, {mvarCadenaTraduccion(195) + " (" + mvarCadenaTraduccion(147) + ")"})
                    Lista_Expr.Add(fRitmos.nudRitmoAlcanceCandelas.Name, {mvarCadenaTraduccion(192) + " (" + mvarCadenaTraduccion(147) + ")"})
                    Lista_Expr.Add(fRitmos.nudRitmoHorasPico.Name, {mvarCadenaTraduccion(189) + " (" + mvarCadenaTraduccion(147) + ")"})
                    Lista_Expr.Add(fRitmos.nudRitmosLatitud.Name, {mvarCadenaTraduccion(190) + " (" + mvarCadenaTraduccion(147) + ")"})
                    Lista_Expr.Add(fRitmos.nudRitmoCeroActivado.Name, {mvarCadenaTraduccion(210) + " (" + mvarCadenaTraduccion(147) + ")"})
                    ' The latitude combo adds the literal ": N/S" after translation 190. With
                    ' entry 190 reading "L" and entry 147 reading "R", the text is "L: N/S (R)".
                    Lista_Expr.Add(fRitmos.cmbLatitud.Name, {mvarCadenaTraduccion(190) + ": N/S (" + mvarCadenaTraduccion(147) + ")"})
                    ' Daytime range, solar and per-sequence fields are added only when
                    ' mvarTipoBaliza is 4.
                    If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                        ' Daytime ranges join translation 915 with a hyphen. The nocturnal
                        ' sequence entries below use 916 in the same position.
                        Lista_Expr.Add(fRitmos.nudRitmoAlcanceMillas_diurno.Name, {mvarCadenaTraduccion(195) + "-" + mvarCadenaTraduccion(915) + " (" + mvarCadenaTraduccion(147) + ")"})
                        Lista_Expr.Add(fRitmos.nudRitmoAlcanceCandelas_diurno.Name, {mvarCadenaTraduccion(192) + "-" + mvarCadenaTraduccion(915) + " (" + mvarCadenaTraduccion(147) + ")"})
                        ' The solar peak hours and latitude fields reuse 189 and 190, so they read
                        ' exactly like nudRitmoHorasPico and nudRitmosLatitud above.
                        Lista_Expr.Add(fRitmos.nudMF20Solar_HorasPico.Name, {mvarCadenaTraduccion(189) + " (" + mvarCadenaTraduccion(147) + ")"})
                        Lista_Expr.Add(fRitmos.nudMF20Solar_Latitud.Name, {mvarCadenaTraduccion(190) + " (" + mvarCadenaTraduccion(147) + ")"})
                        Lista_Expr.Add(fRitmos.cmbMF20_Latitud.Name, {mvarCadenaTraduccion(190) + " (" + mvarCadenaTraduccion(147) + ")"})
                        ' Only the translated section name in parentheses is upper-cased.
                        Lista_Expr.Add(fRitmos.nudMF20Solar_PotenciaSolar.Name, {mvarCadenaTraduccion(43) + " (" + UCase(mvarCadenaTraduccion(1010)) + ")"})
                        ' "Vmpp" is literal text before the upper-cased section name.
                        Lista_Expr.Add(fRitmos.nudMF20Solar_Vmpp.Name, {"Vmpp (" + UCase(mvarCadenaTraduccion(1010)) + ")"})
                        Lista_Expr.Add(fRitmos.nudMF20Solar_BateriaAh.Name, {mvarCadenaTraduccion(211) + " (" + UCase(mvarCadenaTraduccion(1010)) + ")"})
                        Lista_Expr.Add(fRitmos.cmbMF20Solar_TensionBateria.Name, {mvarCadenaTraduccion(40) + " (" + UCase(mvarCadenaTraduccion(1010)) + ")"})


                        ' The nocturnal entries 1 to 3 receive identical description text, and so
                        ' do the diurnal entries below. Descriptions need not be unique; only the
                        ' control Names are.
                        Lista_Expr.Add(fRitmos.nudSecMn1_Nocturno.Name, {mvarCadenaTraduccion(195) + "-" + mvarCadenaTraduccion(916) + " (" + mvarCadenaTraduccion(147) + ")"})
                        ' In each sequence pair the Mn field takes translation 195 and the Cd
                        ' field takes 192, the same pair used for nudRitmoAlcanceMillas and
                        ' nudRitmoAlcanceCandelas.
                        Lista_Expr.Add(fRitmos.nudSecCd1_Nocturno.Name, {mvarCadenaTraduccion(192) + "-" + mvarCadenaTraduccion(916) + " (" + mvarCadenaTraduccion(147) + ")"})
                        Lista_Expr.Add(fRitmos.nudSecMn2_Nocturno.Name, {mvarCadenaTraduccion(195) + "-" + mvarCadenaTraduccion(916) + " (" + mvarCadenaTraduccion(147) + ")"})
                        Lista_Expr.Add(fRitmos.nudSecCd2_Nocturno.Name, {mvarCadenaTraduccion(192) + "-" + mvarCadenaTraduccion(916) + " (" + mvarCadenaTraduccion(147) + ")"})
                        Lista_Expr.Add(fRitmos.nudSecMn3_Nocturno.Name, {mvarCadenaTraduccion(195) + "-" + mvarCadenaTraduccion(916) + " (" + mvarCadenaTraduccion(147) + ")"})
                        Lista_Expr.Add(fRitmos.nudSecCd3_Nocturno.Name, {mvarCadenaTraduccion(192) + "-" + mvarCadenaTraduccion(916) + " (" + mvarCadenaTraduccion(147) + ")"})

                        ' The diurnal sequences repeat the nocturnal pattern, with 915 in place of
                        ' 916.
                        Lista_Expr.Add(fRitmos.nudSecMn1_Diurno.Name, {mvarCadenaTraduccion(195) + "-" + mvarCadenaTraduccion(915) + " (" + mvarCadenaTraduccion(147) + ")"})
                        Lista_Expr.Add(fRitmos.nudSecCd1_Diurno.Name, {mvarCadenaTraduccion(192) + "-" + mvarCadenaTraduccion(915) + " (" + mvarCadenaTraduccion(147) + ")"})
                        Lista_Expr.Add(fRitmos.nudSecMn2_Diurno.Name, {mvarCadenaTraduccion(195) + "-" + mvarCadenaTraduccion(915) + " (" + mvarCadenaTraduccion(147) + ")"})
                        Lista_Expr.Add(fRitmos.nudSecCd2_Diurno.Name, {mvarCadenaTraduccion(192) + "-" + mvarCadenaTraduccion(915) + " (" + mvarCadenaTraduccion(147) + ")"})
                        Lista_Expr.Add(fRitmos.nudSecMn3_Diurno.Name, {mvarCadenaTraduccion(195) + "-" + mvarCadenaTraduccion(915) + " (" + mvarCadenaTraduccion(147) + ")"})
                        Lista_Expr.Add(fRitmos.nudSecCd3_Diurno.Name, {mvarCadenaTraduccion(192) + "-" + mvarCadenaTraduccion(915) + " (" + mvarCadenaTraduccion(147) + ")"})
                    End If
                ' Power1 reads its controls from fRitmos and is matched only by its literal label.
                ' Its descriptions use translation 198 as the section tag.
                Case "Power1"
                    Lista_Expr.Add(fRitmos.cmbPowerTipoPowerBank.Name, {mvarCadenaTraduccion(213) + " (" + mvarCadenaTraduccion(198) + ")"})
                    ' A Label is mapped here to a device key; the list covers display-only
                    ' controls as well as editable ones.
                    Lista_Expr.Add(fRitmos.lblPowerPotenciaPowerBank.Name, {"fpotencia_power_bank"})
                    ' Maximum LED consumption takes translation 200 and minimum takes 199, each
                    ' tagged with 198.
                    Lista_Expr.Add(fRitmos.nudPowerMaxConsumoLeds.Name, {mvarCadenaTraduccion(200) + " (" + mvarCadenaTraduccion(198) + ")"})
                    Lista_Expr.Add(fRitmos.nudPowerMinConsumoLeds.Name, {mvarCadenaTraduccion(199) + " (" + mvarCadenaTraduccion(198) + ")"})
                    ' Two translations are joined with ": ". With entries X, Y and Z for 229, 203
                    ' and 198, the text reads "X: Y (Z)".
                    Lista_Expr.Add(fRitmos.nudPowerAlarmaTemperatura.Name, {mvarCadenaTraduccion(229) + ": " + mvarCadenaTraduccion(203) + " (" + mvarCadenaTraduccion(198) + ")"})
                    ' Battery, supply, secondary rhythm and alarm threshold fields are added only
                    ' when mvarTipoBaliza is 4.
                    If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                        ' The battery type, supply type and nominal DC input take translations
                        ' 921, 920 and 945.
                        Lista_Expr.Add(fRitmos.cmbMF20_TipoBateria.Name, {mvarCadenaTraduccion(921) + " (" + mvarCadenaTraduccion(198) + ")"})
                        Lista_Expr.Add(fRitmos.cmbMF20_TipoAlimentacion.Name, {mvarCadenaTraduccion(920) + " (" + mvarCadenaTraduccion(198) + ")"})
                        Lista_Expr.Add(fRitmos.cmbMF20_NominalDCinput.Name, {mvarCadenaTraduccion(945) + " (" + mvarCadenaTraduccion(198) + ")"})

                        ' The check box and the numeric field for the secondary rhythm both get
                        ' translation 946, so they share one description.
                        Lista_Expr.Add(fRitmos.chkPowerRitmoSecundario.Name, {mvarCadenaTraduccion(946) + " (" + mvarCadenaTraduccion(198) + ")"})
                        Lista_Expr.Add(fRitmos.nudPowerRitmoSecundario.Name, {mvarCadenaTraduccion(946) + " (" + mvarCadenaTraduccion(198) + ")"})
                        ' "Umbral alarma" is literal Spanish, and only the tag is translated.
                        Lista_Expr.Add(fRitmos.nudPowerUmbralAlarma.Name, {"Umbral alarma (" + mvarCadenaTraduccion(198) + ")"})
                    End If

                ' Power2 has one descriptive entry followed by four check boxes mapped to device
                ' keys.
                Case "Power2"
                    Lista_Expr.Add(fRitmos.nudPowerAlBat_Atenuacion.Name, {mvarCadenaTraduccion(110) + ": " + mvarCadenaTraduccion(201) + " (" + mvarCadenaTraduccion(198) + ")"})
                    ' Each low-battery check box maps to its own key. A key that is changed here
                    ' has to match what the consumer expects, because nothing in this method
                    ' validates it.
                    Lista_Expr.Add(fRitmos.chkPowerAlBat_BT.Name, {"cenable_lowbat_alarm_bluetooth_off"})
                    Lista_Expr.Add(fRitmos.chkPowerAlBat_GPS.Name, {"cenable_lowbat_alarm_gps_off"})
                    Lista_Expr.Add(fRitmos.chkPowerAlBat_Display.Name, {"cenable_lowbat_alarm_display_off"})
                    Lista_Expr.Add(fRitmos.chkPowerAlBat_Comunicaciones.Name, {"cenable_lowbat_alarm_comunic_off"})
                ' Power3 has a single entry. It shares translation 229 with the temperature alarm
                ' on Power1 and 201 with the battery attenuation on Power2, and is built as "X: Y
                ' (Z)".
                Case "Power3"
                    Lista_Expr.Add(fRitmos.nudPowerAlTemp_Atenuacion.Name, {mvarCadenaTraduccion(229) + ": " + mvarCadenaTraduccion(201) + " (" + mvarCadenaTraduccion(198) + ")"})
                ' GPS entries use translation 289 as their section tag.
                Case "GPS", fGPS.Name.Substring(3)
                    Lista_Expr.Add(fGPS.chkGpsActivarSincro.Name, {mvarCadenaTraduccion(92) + " (" + mvarCadenaTraduccion(289) + ")"})
                    Lista_Expr.Add(fGPS.chkGpsActivarMonitoreo.Name, {mvarCadenaTraduccion(91) + " (" + mvarCadenaTraduccion(289) + ")"})
                    Lista_Expr.Add(fGPS.cmbGpsZonasHorarias.Name, {mvarCadenaTraduccion(90) + " (" + mvarCadenaTraduccion(289) + ")"})
                    Lista_Expr.Add(fGPS.nudGpsHorarioVeranoMesIni.Name, {mvarCadenaTraduccion(87) + " (" + mvarCadenaTraduccion(289) + ")"})
                    Lista_Expr.Add(fGPS.nudGpsHorarioVeranoMesFin.Name, {mvarCadenaTraduccion(88) + " (" + mvarCadenaTraduccion(289) + ")"})
                    Lista_Expr.Add(fGPS.nudGpsRadioBorneoMaximo.Name, {mvarCadenaTraduccion(97) + " (" + mvarCadenaTraduccion(289) + ")"})
                    Lista_Expr.Add(fGPS.cmbGpsPosicion.Name, {mvarCadenaTraduccion(96) + " (" + mvarCadenaTraduccion(289) + ")"})
                    Lista_Expr.Add(fGPS.nudGpsOffsetSincronismo.Name, {mvarCadenaTraduccion(86) + " (" + mvarCadenaTraduccion(289) + ")"})
                    ' The extra synchronisation fields are added only when mvarTipoBaliza is 4.
                    If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                        ' This field gets the same translation 86 as nudGpsOffsetSincronismo
                        ' above, so both offset fields read the same.
                        Lista_Expr.Add(fGPS.nudMF20OffsetSincronismo.Name, {mvarCadenaTraduccion(86) + " (" + mvarCadenaTraduccion(289) + ")"})
                        Lista_Expr.Add(fGPS.nudMF20SalidaSincronismo.Name, {mvarCadenaTraduccion(872) + " (" + mvarCadenaTraduccion(289) + ")"})
                        ' The literal " IN " and " OUT " after translation 912 are the only
                        ' difference between the two sync combos.
                        Lista_Expr.Add(fGPS.cmbMF20_SincroIn.Name, {mvarCadenaTraduccion(912) + " IN (" + mvarCadenaTraduccion(289) + ")"})
                        Lista_Expr.Add(fGPS.cmbMF20_SincroOut.Name, {mvarCadenaTraduccion(912) + " OUT (" + mvarCadenaTraduccion(289) + ")"})
                        Lista_Expr.Add(fGPS.cmbMF20_Sincro_flanco.Name, {mvarCadenaTraduccion(932) + " (" + mvarCadenaTraduccion(289) + ")"})
                        ' Translation 597 is the same entry used for the "Modo" fields on the
                        ' communication pages.
                        Lista_Expr.Add(fGPS.cmbMF20_Sincro_estado_reposo.Name, {mvarCadenaTraduccion(597) + " (" + mvarCadenaTraduccion(289) + ")"})
                    End If
                ' The GPS status pages map only to device keys, never to translated text.
                Case "EstGPSp1"
                    ' Six keys for one text box, ordered from year down to second. The local time
                    ' box below follows the same order.
                    Lista_Expr.Add(fGPS.txtGpsFechaHoraUTC.Name, {"cano_utc", "cmes_utc", "cdia_utc",
                                                                 "chora_utc", "cminuto_utc", "csegundo_utc"})
                    ' Like the UTC box, the local time box lists its six keys from year down to
                    ' second. A consumer that splits the box text by position depends on this
                    ' order.
                    Lista_Expr.Add(fGPS.txtGpsFechaHoraLocal.Name, {"cano_local", "cmes_local", "cdia_local",
                                                                 "chora_local", "cminuto_local", "csegundo_local"})
                ' EstGPSp2 maps text boxes and a label to one key each. There is no translated
                ' text.
                Case "EstGPSp2"
                    Lista_Expr.Add(fGPS.txtGpsOrtoLocal.Name, {"timeOrtoLocal"})
                    Lista_Expr.Add(fGPS.txtGpsOcasoLocal.Name, {"timeOcasoLocal"})
                    ' A Label is mapped to a device key here, as on other status pages.
                    Lista_Expr.Add(fGPS.lblGpsActualmenteEsHorarioVerano.Name, {"cverano_invierno"})
                    Lista_Expr.Add(fGPS.txtGpsSatelitesEnUso.Name, {"csatelites"})
                    Lista_Expr.Add(fGPS.txtGpsCalidadGPS.Name, {"cqgps"})
                ' The theoretical position is split across masked boxes and a hemisphere combo,
                ' one group for latitude and one for longitude.
                Case "EstGPSp3"
                    Lista_Expr.Add(fGPS.mskGpsLatTeoricaGrados.Name, {"cgrados_latitud_origen"})
                    ' The minutes mask maps to two keys, while the degrees mask and the hemisphere
                    ' combo each map to one.
                    Lista_Expr.Add(fGPS.mskGpsLatTeoricaMinutos.Name, {"cminutos_latitud_origen", "idiez_milesimas_minutos_latitud_origen"})
                    ' The hemisphere combos each map to a single key. Their counterparts on
                    ' EstGPSp4 are the last of the four keys in each position box.
                    Lista_Expr.Add(fGPS.cmbGpsLatTeorica.Name, {"cnorte_sur_origen"})
                    Lista_Expr.Add(fGPS.mskGpsLonTeoricaGrados.Name, {"cgrados_longitud_origen"})
                    Lista_Expr.Add(fGPS.mskGpsLonTeoricaMinutos.Name, {"cminutos_longitud_origen", "idiez_milesimas_minutos_longitud_origen"})
                    Lista_Expr.Add(fGPS.cmbGpsLonTeorica.Name, {"ceste_oeste_origen"})
                ' The real position is held in one text box per axis. The theoretical position on
                ' EstGPSp3 uses three controls per axis.
                Case "EstGPSp4"
                    ' Each position text box carries four keys: degrees, minutes, the finer
                    ' minutes field and the hemisphere flag, in that order.
                    Lista_Expr.Add(fGPS.txtGpsLatReal.Name, {"cgrados_latitud", "cminutos_latitud", "idiez_milesimas_minutos_latitud", "cnorte_sur"})
                    Lista_Expr.Add(fGPS.txtGpsLonReal.Name, {"cgrados_longitud", "cminutos_longitud", "idiez_milesimas_minutos_longitud", "ceste_oeste"})
                    ' The calculated swing radius and the alarm label each map to one key.
                    Lista_Expr.Add(fGPS.txtGpsRadioBorneoCalculado.Name, {"iborneocalculado"})
                    Lista_Expr.Add(fGPS.lblGpsActualmenteHayAlarmaRadioBorneo.Name, {"calarma_rotura_cadena"})
                ' ConfigPro entries carry no section tag. They are either a bare translation, a
                ' literal word or a device key.
                Case "ConfigPro"
                    ' "Nivel" is literal text, not a translation lookup.
                    Lista_Expr.Add(fConfiguracion.nudConfNivel.Name, {"Nivel"})
                    Lista_Expr.Add(fConfiguracion.cmbConfProHwLed.Name, {mvarCadenaTraduccion(733)})
                    Lista_Expr.Add(fConfiguracion.cmbConfProPanelesSolares.Name, {mvarCadenaTraduccion(60)})
                    ' The same control appears on the "Estado" page with the device key "ccolor"
                    ' instead of this translated description. Whether a value is text or a key
                    ' depends on the page requested, not on the control.
                    Lista_Expr.Add(fConfiguracion.cmbConfProColor.Name, {mvarCadenaTraduccion(58)})
                    Lista_Expr.Add(fConfiguracion.cmbConfProDivergencia.Name, {mvarCadenaTraduccion(59)})
                    ' The two intensity labels map to device keys, so this page also mixes keys
                    ' and descriptions.
                    Lista_Expr.Add(fConfiguracion.lblIoMaxima.Name, {"iintensidad_max"})
                    Lista_Expr.Add(fConfiguracion.lblIoMinima.Name, {"iintensidad_min"})
                    Lista_Expr.Add(fConfiguracion.chkConfConectorPowerBank.Name, {"cenable_conector_powerbank"})
                    Lista_Expr.Add(fConfiguracion.nudProMinutosSleepGps.Name, {mvarCadenaTraduccion(50)})
                    Lista_Expr.Add(fConfiguracion.nudProMinutosWakeUpGps.Name, {mvarCadenaTraduccion(53)})
                    Lista_Expr.Add(fConfiguracion.nudProMinSatelitesSincroGps.Name, {mvarCadenaTraduccion(52)})
                    Lista_Expr.Add(fConfiguracion.nudProCalidadMinGps.Name, {mvarCadenaTraduccion(51)})
                    Lista_Expr.Add(fConfiguracion.nudProMaxDesplazamientoMetros.Name, {mvarCadenaTraduccion(49)})
                    Lista_Expr.Add(fConfiguracion.nudProTimeoutEfemerides.Name, {mvarCadenaTraduccion(48)})
                    Lista_Expr.Add(fConfiguracion.nudProIrdaWakeUpMando.Name, {mvarCadenaTraduccion(54)})
                    Lista_Expr.Add(fConfiguracion.nudProTiempoAutoSleep.Name, {mvarCadenaTraduccion(57)})
                    Lista_Expr.Add(fConfiguracion.nudProAlarmaBateriaON.Name, {mvarCadenaTraduccion(56)})
                    Lista_Expr.Add(fConfiguracion.nudProAlarmaBateriaOFF.Name, {mvarCadenaTraduccion(55)})
                    ' These two values are literal strings. Nothing in this method marks whether a
                    ' consumer reads them as keys or as text.
                    Lista_Expr.Add(fConfiguracion.txtProNsBaliza.Name, {"nsMSM"})
                    Lista_Expr.Add(fConfiguracion.txtProPartNumber.Name, {"PartNumber"})

                    ' The solar panel fields take translations 574, 740 and 739.
                    Lista_Expr.Add(fConfiguracion.nudProAlPanelSolar.Name, {mvarCadenaTraduccion(574)})
                    Lista_Expr.Add(fConfiguracion.nudProPanelSolarDesactivado.Name, {mvarCadenaTraduccion(740)})
                    Lista_Expr.Add(fConfiguracion.nudProPanelSolarActivado.Name, {mvarCadenaTraduccion(739)})
                    Lista_Expr.Add(fConfiguracion.nudProFenvejecimiento.Name, {mvarCadenaTraduccion(38)})
                    ' "FPWM", "Rotar display" and "Thermal limit" are literals in mixed languages,
                    ' and none of them changes with the loaded translation.
                    Lista_Expr.Add(fConfiguracion.nudConfProFpwm.Name, {"FPWM"})
                    Lista_Expr.Add(fConfiguracion.chkRotarDisplay.Name, {"Rotar display"})
                    Lista_Expr.Add(fConfiguracion.txtProMF20_lim_termico.Name, {"Thermal limit"})

                    ' The model-specific fields are added only when mvarTipoBaliza is 4. The
                    ' colour-dependent fields inside need this check and the colour check as well.
                    If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                        ' The entries in this model block are all literal text. None of them uses
                        ' the translation table.
                        Lista_Expr.Add(fConfiguracion.chkMF20_ActivadoBT.Name, {"BT enabled"})
                        Lista_Expr.Add(fConfiguracion.chkMF20_ActivadoGPS.Name, {"GPS enabled"})
                        Lista_Expr.Add(fConfiguracion.txtProMF20ControlLED.Name, {"Control LEDs"})
                        Lista_Expr.Add(fConfiguracion.txtProMF20_num_pwms.Name, {"Nº PWMs"})
                        Lista_Expr.Add(fConfiguracion.nudProNumInstalacion.Name, {"Nº Instalación"})
                        Lista_Expr.Add(fConfiguracion.nudProPotenciaNominal.Name, {"Potencia nominal"})
                        Lista_Expr.Add(fConfiguracion.nudConfProFreg.Name, {"FREG"})
                        ' These three power fields are added only when the colour combo currently
                        ' has index 4 and the model check above has passed. The list therefore
                        ' depends on the form's live selection at call time. With any other index,
                        ' including no selection, they are left out.
                        If fConfiguracion.cmbConfProColor.SelectedIndex = 4 Then
                            ' The three LED power descriptions are literal and end with "(PRO)",
                            ' the only entries here with a section tag.
                            Lista_Expr.Add(fConfiguracion.nudSecPotenciaLedBlanco.Name, {"Potencia Led Blanco (PRO)"})
                            Lista_Expr.Add(fConfiguracion.nudSecPotenciaLedVerde.Name, {"Potencia Led Verde (PRO)"})
                            Lista_Expr.Add(fConfiguracion.nudSecPotenciaLedRojo.Name, {"Potencia Led Rojo (PRO)"})
                        End If
                    End If

                ' Calculos maps five labels to device keys and then adds one translated
                ' description.
                Case "Calculos"
                    Lista_Expr.Add(fConfiguracion.lblProPotenciaSolar.Name, {"fpotencia_solar"})
                    Lista_Expr.Add(fConfiguracion.lblProOrientacion.Name, {"forientacion"})
                    Lista_Expr.Add(fConfiguracion.lblProVmpp.Name, {"fvmpp"})
                    Lista_Expr.Add(fConfiguracion.lblProTensionBaliza.Name, {"ftension_baliza"})
                    Lista_Expr.Add(fConfiguracion.lblProPotenciaLed.Name, {"fpotencia_led"})
                    ' The same control is also listed on "ConfigPro" with the same description, so
                    ' it belongs to both pages.
                    Lista_Expr.Add(fConfiguracion.nudProFenvejecimiento.Name, {mvarCadenaTraduccion(38)})
                ' Rtm23 maps three labels to keys, including the generic key "cenable".
                Case "Rtm23"
                    Lista_Expr.Add(fConfiguracion.lblProRitmo23Activo.Name, {"cenable"})
                    Lista_Expr.Add(fConfiguracion.lblProRitmo23Alcance.Name, {"calcance"})
                    Lista_Expr.Add(fConfiguracion.lblProRitmo23Iefectiva.Name, {"iintensidad_efectiva"})
                ' The form-name alternative is evaluated only if no earlier Case has matched, so a
                ' call for this page also evaluates the earlier Name.Substring(3) labels.
                Case "NomBaliza", fInformacion.Name.Substring(3)
                    ' Both information fields map to keys, not text.
                    Lista_Expr.Add(fInformacion.txtInfoNombre.Name, {"cNombreBaliza"})
                    Lista_Expr.Add(fInformacion.txtInfoAton.Name, {"IdAton"})
                ' A single label-to-key entry for the rhythm table version.
                Case "VtblRitmos"
                    Lista_Expr.Add(fRitmos.txtRitmosVersionTabla.Name, {"iVerTablaRitmos"})
                ' Firmware and hardware version labels map to one key each.
                Case "vSist"
                    Lista_Expr.Add(fInformacion.lblInfoVersionFirmware.Name, {"vfw"})
                    Lista_Expr.Add(fInformacion.lblInfoVersionHardware.Name, {"vhw"})
                ' The Test page reads its text boxes from fTelemandos. Every entry is a device
                ' key.
                Case "Test"
                    ' "fbateria" is also the key of txtMainVbat on "Estado". Keys on different
                    ' pages may share a value because only the control Names within one page must
                    ' be unique.
                    Lista_Expr.Add(fTelemandos.txtTestTensionBateria.Name, {"fbateria"})
                    Lista_Expr.Add(fTelemandos.txtTestCorrienteActualLeds.Name, {"lcorriente_medida_leds"})
                    Lista_Expr.Add(fTelemandos.txtTestCorrientePanelSolar.Name, {"fcorriente_panel_solar"})
                    Lista_Expr.Add(fTelemandos.txtTestTemperatura.Name, {"ftemperatura"})
                    Lista_Expr.Add(fTelemandos.txtTestCorrienteLeds.Name, {"fcorriente_leds"})
                    Lista_Expr.Add(fTelemandos.txtTestFotocelulaLux.Name, {"flux"})
                    Lista_Expr.Add(fTelemandos.txtPWMAplicadoLeds.Name, {"cporcentaje_pwm"})
                ' Both alarm pages use translation 318, each on a different form's control.
                Case "Alarmas_Test"
                    Lista_Expr.Add(fTelemandos.txtTelemandosAlarmas.Name, {mvarCadenaTraduccion(318)})
                Case "Alarmas_Info"
                    Lista_Expr.Add(fInformacion.lblInformacionAlarmas.Name, {mvarCadenaTraduccion(318)})
                ' "Tel" has one entry, taken from frmMain.
                Case "Tel"
                    Lista_Expr.Add(frmMain.lblEmergencia.Name, {"cenable_emergencia"})
                ' Estado draws controls from two forms, fConfiguracion and frmMain, into one list.
                ' Their Names must still differ from each other.
                Case "Estado"
                    ' On this page, the configuration combos map to device keys, whereas on
                    ' "ConfigPro" they carry translated descriptions.
                    Lista_Expr.Add(fConfiguracion.cmbConfProPanelesSolares.Name, {"cpaneles"})
                    Lista_Expr.Add(fConfiguracion.cmbConfProColor.Name, {"ccolor"})
                    Lista_Expr.Add(fConfiguracion.cmbConfProDivergencia.Name, {"cdivergencia"})
                    ' lblEmergencia is also the single entry of the "Tel" page with the same key.
                    Lista_Expr.Add(frmMain.lblEmergencia.Name, {"cenable_emergencia"})
                    ' The main form's status boxes map to the device keys for state, mode and
                    ' battery.
                    Lista_Expr.Add(frmMain.txtMainModoFotocelula.Name, {"cestado"})
                    Lista_Expr.Add(frmMain.txtMainGpsActivo.Name, {"cmodo"})
                    Lista_Expr.Add(frmMain.txtMainVbat.Name, {"fbateria"})


            End Select
            ' If no Case matched, this returns the empty list created above and not Nothing.
            Return Lista_Expr

        Catch ex As Exception
            ' Any exception while building the list lands here: a duplicate key from Add, a Name
            ' shorter than three characters in a Case label, or a failing lookup. It reports
            ' translation 560 followed by the page name through MsgBoxOni. Nothing is returned
            ' after the Catch, so on failure the function returns Nothing rather than an empty
            ' list, and callers must handle both.
            MsgBoxOni((mvarCadenaTraduccion(560) + TipoIn), MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Function



End Module
