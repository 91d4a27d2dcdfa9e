Imports MELDAREL.Device
Imports System.IO

Partial Public Class formMain
    '/// INI File config constants
    Public Const INI_FILENAME As String = "config.ini"
    Public Const INI_SECTION As String = "APPCONFIG"
    ' KEYS RELATIVE TO INI SECTION
    Public Const INI_KEY_MODEL As String = "model"
    Public Const INI_KEY_ICON As String = "icon"
    Public Const INI_KEY_IP As String = "ip"
    Public Const INI_KEY_LANGUAGE As String = "lang"
    Public Const INI_KEY_CONTROL_MODE As String = "control"

    '/// Networking constants
    ' Port the server listens for connections
    Private Const CONNECTION_UDP_PORT As Integer = 60000

    Private cobranetExtraForm As formCobranetExtraConfig

    ' Instancia de la clase SDK que controla el audioprocesador
    ' Flag que indica si el programa debe hacer muteos automaticos al cambiar de sobremuestreo
    ' Flag que indica si el procesador está conectado

    '/// GROUP CONTROL ARRAYS
    ' Input radio buttons
    Private rbEntradas As ArrayList
    ' Output checkboxes
    Private chkSalidas As ArrayList
    ' Phys input/output labels
    Private labelsPhyIn As ArrayList
    Private labelsPhyOut As ArrayList

    ' Cobranet simple graphical input panels 
    Private panelsCobranetInputs As ArrayList
    Private labelsCobranetInputs As ArrayList

    ' Cobranet simple graphical output panels
    Private panelsCobranetOutputs As ArrayList
    Private labelsCobranetOutputs As ArrayList
    ' Cobranet simple graphical input boxes
    Private txtSimpleCnInBundles As ArrayList
    Private txtSimpleCnInChannels As ArrayList
    ' Cobranet simple graphical output boxes
    Private txtSimpleCnOutBundles As ArrayList
    Private txtSimpleCnOutChannels As ArrayList

    Private lineasSimpleMode As ArrayList
    ' Cobranet advanced matrix input labels
    Private advMatrixInputLabels As ArrayList
    ' Cobranet advanced matrix input radio buttons
    Private advMatrixInputsRb As ArrayList
    ' Cobranet advanced matrix ouput checkboxes
    Private advMatrixOutputsChk As ArrayList
    ' Cobranet advanced matrix lines
    Private advMatrixLines As ArrayList
    ' Rectangle shapes
    Private RectangleShapes As ArrayList

    ' Flag to know if one item has been checked/unchecked (to put new matrix/no new matrix text)
    Private simpleMatrixCobranetInputItemEdited As Boolean
    Private simpleMatrixCobranetOutputItemEdited As Boolean

    Private controlAvanzado As Boolean

    Private sistemaIniciado As Boolean

    ' String con el codigo de idioma seleccionado
    Private currLang As String

    ' /// MATRIX CONTROLS VARIABLES
    ' Currently selected cobranet matrix input channel
    Private curSelectedInputCh As Integer
    Private curSelectedOutputCh As Integer

    ' Dynamic selected model inputs and outputs
    Private modelInputsCount As Integer
    Private modelOutputsCount As Integer

    ' Output slots for selecting for matrix view
    Private selectedOutputSlot As Integer
    ' Control flag not to trigger events when values are changed by code
    Private bound As Boolean
    ' Modelo de la gama
    Private modelName As String

    Private changingModelRunning As Boolean
End Class
