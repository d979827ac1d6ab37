' Fills the communication form's group-box titles and combo-box lists with translated texts and
' fixed values, and colours the entries of the remote-control port drop-down.
' Inicializar_Textos_Formulario looks up each text by index in mvarCadenaTraduccion and passes it
' to AddTitleGbox or to the AddItems_To_Combo helpers. It also attaches
' cmbComPuertoTelemando_DropDownListView_DrawItem to that port list, and the handler then runs
' each time an item is drawn. The handler reads mvarFirmwareBaliza and the mTele flags at draw
' time, so changing them changes the colours on the next repaint. The AIS 6s message list depends
' on mvarTipoBaliza as it stands when initialisation runs.
Imports Syncfusion.Windows.Forms.Tools
Imports Syncfusion.WinForms.ListView

Partial Public Class frmComunicacion
    Inherits System.Windows.Forms.Form

    Public Sub Inicializar_Textos_Formulario()

        ' Any failing step, such as a bad translation index or a failed cast below, is skipped and
        ' execution continues with the next line, so the remaining titles and combos are still
        ' filled.
        On Error Resume Next

        '/////////////////  SENSORES  ////////////////

        ' TITULO SENSORES
        Call AddTitleGbox(gboxSensores, UCase(mvarCadenaTraduccion(811)), 200)

        '/////////////////  INFRARROJOS  ////////////////

        ' TITULO INFRARROJOS
        Call AddTitleGbox(gboxInfrarojo, mvarCadenaTraduccion(262), 200)

        '/////////////////  DISPLAY  ////////////////

        ' TITULO DISPLAY
        Call AddTitleGbox(gboxDisplay, mvarCadenaTraduccion(264), 200)

        ' TITULO Configuración AIS
        Call AddTitleGbox(gboxInfoAis, mvarCadenaTraduccion(301), 200)

        ' Baudios Modbus
        Call AddItems_To_Combo_Sin_Translate_List(cmbComModBus_Baudios, New List(Of String)(New String() {"2400", "4800", "9600", "19200", "38400", "57600", "115200"}))
        ' Paridad Modbus
        Call AddItems_To_Combo_List(cmbComModBus_Paridad, New List(Of String)(New String() {mvarCadenaTraduccion(790), mvarCadenaTraduccion(791), mvarCadenaTraduccion(792)}))
        ' Modbus StopBits
        Call AddItems_To_Combo_Sin_Translate_List(cmbComModBus_StopBits, New List(Of String)(New String() {"1", "2"}))

        '/////////////////  TELEMANDO  ////////////////
        ' Puerto telemando
        AddHandler cmbComPuertoTelemando.DropDownListView.DrawItem, AddressOf cmbComPuertoTelemando_DropDownListView_DrawItem


        '/////////////////  IDIOMAS DISPLAY  ////////////////
        ' Idioma Display
        Call AddItems_To_Combo_List(cmbComDisplayIdioma, New List(Of String)(New String() {mvarCadenaTraduccion(270), mvarCadenaTraduccion(271), mvarCadenaTraduccion(272)}))


        '/////////////////  AIS  ////////////////
        ' Tipo Mensajes 6s (Binario Aplicacion, Binario Gestion,)
        Dim lsTipoMsg6s As New List(Of String)(New String() {mvarCadenaTraduccion(274), mvarCadenaTraduccion(275)})
        ' Only the B360 beacon type gets a third "SRB" option, so index 2 of this combo exists
        ' only for that type.
        If mvarTipoBaliza = TIPO_BALIZA.B360 Then
            lsTipoMsg6s.Add("SRB")
        End If
        ' This combo is bound through DataSource instead of the helper. Setting SelectedIndex to
        ' -1 before 0 makes the move to 0 a real change even if index 0 was already selected, so
        ' the first entry always ends up selected.
        cmbComAisTipoMsg6s.DropDownListView.ItemHeight = 23
        cmbComAisTipoMsg6s.DataSource = lsTipoMsg6s
        cmbComAisTipoMsg6s.SelectedIndex = -1
        cmbComAisTipoMsg6s.SelectedIndex = 0

        '/////////////////  AIS Tipo  ////////////////
        ' Tipo AIS READ ONLY
        Call AddItems_To_Combo_List(cmbComAisTipoAIS_ReadOnly, New List(Of String)(New String() {"", mvarCadenaTraduccion(276), mvarCadenaTraduccion(277), mvarCadenaTraduccion(278)}))

        '/////////////////  AIS EXTENSIONES  ////////////////

        ' TITULO AIS1 / 2/ 3
        Call AddTitleGbox(gboxAisExt1, mvarCadenaTraduccion(604) & " 1", 200)
        Call AddTitleGbox(gboxAisExt2, mvarCadenaTraduccion(604) & " 2", 200)
        Call AddTitleGbox(gboxAisExt3, mvarCadenaTraduccion(604) & " 3", 200)

        'Funcionalidad Interruptor / Servo / SSR
        Dim lsFuncAisExt As New List(Of String)(New String() {mvarCadenaTraduccion(610), mvarCadenaTraduccion(611), mvarCadenaTraduccion(612)})

        ' All three extension combos get the same three options in the same order, so a given
        ' index means the same function on each extension.
        Call AddItems_To_Combo_List(cmbAisExt1_Funcionalidad, lsFuncAisExt)
        Call AddItems_To_Combo_List(cmbAisExt2_Funcionalidad, lsFuncAisExt)
        Call AddItems_To_Combo_List(cmbAisExt3_Funcionalidad, lsFuncAisExt)

        'Modo
        Dim lsModo As New List(Of String)(New String() {mvarCadenaTraduccion(613), mvarCadenaTraduccion(614)})

        Call AddItems_To_Combo_List(cmbAisExt1_Modo, lsModo)
        Call AddItems_To_Combo_List(cmbAisExt2_Modo, lsModo)
        Call AddItems_To_Combo_List(cmbAisExt3_Modo, lsModo)

        '/////////////////  MF20  ////////////////

        ' Funcionalidad SSR 1 / 2
        Call AddItems_To_Combo_List(cmbMF20In1_Tipo, New List(Of String)(New String() {mvarCadenaTraduccion(611), mvarCadenaTraduccion(612)}))
        ' Each MF20 input gets the texts 611 and 612, which are the last two entries of
        ' lsFuncAisExt. Index 0 here therefore matches index 1 in the AIS extension list.
        Call AddItems_To_Combo_List(cmbMF20In2_Tipo, New List(Of String)(New String() {mvarCadenaTraduccion(611), mvarCadenaTraduccion(612)}))

        ' modo abierto / derivador
        Call AddItems_To_Combo_List(cmbMF20In1_Modo, New List(Of String)(New String() {mvarCadenaTraduccion(613), mvarCadenaTraduccion(614)}))
        Call AddItems_To_Combo_List(cmbMF20In2_Modo, New List(Of String)(New String() {mvarCadenaTraduccion(613), mvarCadenaTraduccion(614)}))
        Call AddItems_To_Combo_List(cmbMF20Out1_Modo, New List(Of String)(New String() {mvarCadenaTraduccion(613), mvarCadenaTraduccion(614)}))
        Call AddItems_To_Combo_List(cmbMF20Out2_Modo, New List(Of String)(New String() {mvarCadenaTraduccion(613), mvarCadenaTraduccion(614)}))

        'Funcionalidad conmutación / 4-20mA / binaria
        Dim lsFuncMF20 As New List(Of String)(New String() {mvarCadenaTraduccion(1036), mvarCadenaTraduccion(947), mvarCadenaTraduccion(948), mvarCadenaTraduccion(949), mvarCadenaTraduccion(950)})

        ' Both MF20 outputs share the same five functionality options, starting with text 1036.
        Call AddItems_To_Combo_List(cmbMF20Out1_Funcionalidad, lsFuncMF20)
        Call AddItems_To_Combo_List(cmbMF20Out2_Funcionalidad, lsFuncMF20)

        ' MF20 funcionalidad-Interruptor/MF20
        Dim lsFuncLocalizaExt As New List(Of String)(New String() {mvarCadenaTraduccion(610), mvarCadenaTraduccion(908), mvarCadenaTraduccion(909), mvarCadenaTraduccion(910)})

        ' The input functionality list starts with text 610, the same first option as the AIS
        ' extension functionality list, followed by texts 908 to 910.
        Call AddItems_To_Combo_List(cmbMF20In1_Funcionalidad, lsFuncLocalizaExt)
        Call AddItems_To_Combo_List(cmbMF20In2_Funcionalidad, lsFuncLocalizaExt)

        '/////////////////  BLUETOOTH  ////////////////
        'Potencia Bluetooth
        Dim lsPotBluetooth As New List(Of String)(New String() {mvarCadenaTraduccion(1043), mvarCadenaTraduccion(1042), mvarCadenaTraduccion(1041), mvarCadenaTraduccion(1040), mvarCadenaTraduccion(1039)})
        ' The power options are listed in descending translation index, from 1043 down to 1039.
        Call AddItems_To_Combo_List(cmbComPotenciaBluetooth, lsPotBluetooth)
        ' Count - 1 is 4 here, so the default selection is the last entry, text 1039.
        cmbComPotenciaBluetooth.SelectedIndex = lsPotBluetooth.Count - 1

        ' Sets the read-only editor text colour of the MF20 combos to black. When they are
        ' read-only, their values are then shown in black.
        DirectCast(cmbMF20In1_Tipo.Style.ReadOnlyEditorStyle, Syncfusion.WinForms.ListView.Styles.ComboBoxEditorStyleInfo).ForeColor = Color.Black
        DirectCast(cmbMF20In1_Modo.Style.ReadOnlyEditorStyle, Syncfusion.WinForms.ListView.Styles.ComboBoxEditorStyleInfo).ForeColor = Color.Black
        DirectCast(cmbMF20In2_Tipo.Style.ReadOnlyEditorStyle, Syncfusion.WinForms.ListView.Styles.ComboBoxEditorStyleInfo).ForeColor = Color.Black
        DirectCast(cmbMF20In2_Modo.Style.ReadOnlyEditorStyle, Syncfusion.WinForms.ListView.Styles.ComboBoxEditorStyleInfo).ForeColor = Color.Black
        DirectCast(cmbMF20Out1_Modo.Style.ReadOnlyEditorStyle, Syncfusion.WinForms.ListView.Styles.ComboBoxEditorStyleInfo).ForeColor = Color.Black
        DirectCast(cmbMF20Out1_Funcionalidad.Style.ReadOnlyEditorStyle, Syncfusion.WinForms.ListView.Styles.ComboBoxEditorStyleInfo).ForeColor = Color.Black
        DirectCast(cmbMF20Out2_Modo.Style.ReadOnlyEditorStyle, Syncfusion.WinForms.ListView.Styles.ComboBoxEditorStyleInfo).ForeColor = Color.Black
        DirectCast(cmbMF20Out2_Funcionalidad.Style.ReadOnlyEditorStyle, Syncfusion.WinForms.ListView.Styles.ComboBoxEditorStyleInfo).ForeColor = Color.Black

    End Sub

    ''' <summary>
    ''' Called for each item drawn in the port drop-down. It greys out channel names whose enable
    ''' flag is False and draws all other items in COLOR_AZUL_TELSAREX.
    ''' </summary>
    Private Sub cmbComPuertoTelemando_DropDownListView_DrawItem(sender As Object, e As Syncfusion.WinForms.ListView.Events.DrawItemEventArgs)

        ' Any exception while styling is swallowed, so the item keeps whatever style it already
        ' had.
        Try

            ' With a non-numeric firmware string or exactly "0.00", no item is greyed. Every entry
            ' is blue, whatever the flags say.
            If Not IsNumeric(mvarFirmwareBaliza) Or mvarFirmwareBaliza = "0.00" Then
                e.Style.ForeColor = COLOR_AZUL_TELSAREX
            ElseIf (e.ItemData = "AIS" And mTeleAis = False) Or (e.ItemData = "Iridium SBD" And mTeleIridium = False) Or (e.ItemData = "GSM" And mTeleGsm2G = False) Or (e.ItemData = "Radio" And mTeleRadio = False) _
            Or (e.ItemData = "4G" And mTeleGsm4G = False) Or (e.ItemData = "4G IOT" And mTeleIot4G = False) Or (e.ItemData = "Modbus" And mTeleModbus = False) _
            Or (e.ItemData = "LAN" And mTeleLan = False) Or (e.ItemData = "IR" And mTeleIr = False) Then
                ' An item is greyed only when its text exactly matches one of the nine names and
                ' the matching flag is False. For example, "GSM" with mTeleGsm2G False is grey.
                ' Any other text, or a matched name whose flag is True, falls through to blue.
                e.Style.ForeColor = Color.LightGray
            Else
                e.Style.ForeColor = COLOR_AZUL_TELSAREX
            End If

        Catch ex As Exception

        End Try

    End Sub


End Class
