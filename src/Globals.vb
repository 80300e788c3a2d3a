Imports System.Xml
Imports Corel.Interop.CorelDRAW

''' <summary>
''' What every form of the tool shares: the host application object under each name the files
''' use, the working unit, the settings file, the number and string helpers and the registration
''' checks.
''' </summary>
Public Module Globals

    ''' <summary>
    ''' The host application, set by the start through CreateObject.
    ''' </summary>
    Public CorelApp As Corel.Interop.CorelDRAW.Application

    Public ReadOnly Property cdrApp As Corel.Interop.CorelDRAW.Application
        Get
            Return CorelApp
        End Get
    End Property

    Public ReadOnly Property cdrApplication As Corel.Interop.CorelDRAW.Application
        Get
            Return CorelApp
        End Get
    End Property

    Public ReadOnly Property CorelApplication As Corel.Interop.CorelDRAW.Application
        Get
            Return CorelApp
        End Get
    End Property

    Public ReadOnly Property app As Corel.Interop.CorelDRAW.Application
        Get
            Return CorelApp
        End Get
    End Property

    Public ReadOnly Property cd As Corel.Interop.CorelDRAW.Application
        Get
            Return CorelApp
        End Get
    End Property

    Public ReadOnly Property cdr As Corel.Interop.CorelDRAW.Application
        Get
            Return CorelApp
        End Get
    End Property

#Region "Unit"
    ''' <summary>
    ''' The working unit, taken by frmMain_Load from the document's rulers. Every other unit name
    ''' reads this value.
    ''' </summary>
    Public UnitBackup As cdrUnit = cdrUnit.cdrMillimeter
    ''' <summary>
    ''' The name of the working unit, shown beside the size fields.
    ''' </summary>
    Public StrPublic As String

    Public ReadOnly Property DocumentUnit As cdrUnit
        Get
            Return UnitBackup
        End Get
    End Property

    Public ReadOnly Property iUnit As cdrUnit
        Get
            Return UnitBackup
        End Get
    End Property

    Public ReadOnly Property InputUnit As cdrUnit
        Get
            Return UnitBackup
        End Get
    End Property

    Public ReadOnly Property Unidade As cdrUnit
        Get
            Return UnitBackup
        End Get
    End Property

    Public ReadOnly Property defaultUnit As cdrUnit
        Get
            Return UnitBackup
        End Get
    End Property

    Public ReadOnly m_Options As New WorkingUnit
    Public ReadOnly prefs As New WorkingUnit

    ''' <summary>
    ''' The working unit as m_Options.unit and prefs.docunits.
    ''' </summary>
    Public Class WorkingUnit
        Public ReadOnly Property unit As cdrUnit
            Get
                Return UnitBackup
            End Get
        End Property

        Public ReadOnly Property docunits As cdrUnit
            Get
                Return UnitBackup
            End Get
        End Property
    End Class
#End Region

#Region "Settings"
    ''' <summary>
    ''' The one settings file, the path frmEdit reads and writes.
    ''' </summary>
    Public ReadOnly Property SettingsFile As String
        Get
            Return Environ("SystemDrive") & "\_LED_Tool_\Assinaturas.Xml"
        End Get
    End Property

    ''' <summary>
    ''' The LED dot diameter in millimetres, as the size buttons last wrote it to the settings file.
    ''' </summary>
    Public ReadOnly Property ledSize As Double
        Get
            Dim doc As New XmlDocument
            doc.Load(SettingsFile)
            Return CDbl(LoadData(doc.DocumentElement(c.sDiameter).InnerText))
        End Get
    End Property

    ''' <summary>
    ''' The info line of the code-table editor: the unit its values are shown in.
    ''' </summary>
    Public ReadOnly Property InfoAssinatura As String
        Get
            Return StrPublic
        End Get
    End Property

    ''' <summary>
    ''' The code-table editor.
    ''' </summary>
    Public ReadOnly Property ConfigureForm As frmEdit
        Get
            Return My.Forms.frmEdit
        End Get
    End Property
#End Region

#Region "Numbers as text"
    Public Const strCrLf As String = vbCrLf

    ''' <summary>
    ''' A stored number (decimal point) as text in the current culture.
    ''' </summary>
    Public Function LoadData(ByVal value As String) As String
        Return Replace(Trim(value), ".", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
    End Function

    Public Function ConverteDecimal(ByVal value As String) As String
        Return LoadData(value)
    End Function

    Public Function ConvertDecimal(ByVal value As String) As String
        Return LoadData(value)
    End Function

    ''' <summary>
    ''' A number in the current culture as text to store, with a decimal point.
    ''' </summary>
    Public Function NormalizeValue(ByVal value As String) As String
        Return Replace(Trim(value), Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator, ".")
    End Function

    Public Function addDotToString(ByVal value As Double) As String
        Return NormalizeValue(CStr(value))
    End Function

    Public Function ToXmlValue(ByVal value As String) As String
        Return NormalizeValue(value)
    End Function

    Public Function CortaCasas(ByVal value As String) As String
        Return NormalizeValue(value)
    End Function
#End Region

#Region "Hidden strings"
    ''' <summary>
    ''' The product keeps its texts behind numbers; the text of a number is the number itself.
    ''' </summary>
    Public Function LoadResString(ByVal id As Long) As String
        Return CStr(id)
    End Function

    Public Function DecryptString(ByVal id As Long) As String
        Return CStr(id)
    End Function
#End Region

#Region "Registration"
    ''' <summary>
    ''' Whether this copy is registered. Only an activation registers a copy, and frmActivate
    ''' accepts no key, so every run is unregistered.
    ''' </summary>
    Public Function IsVlastnik() As Boolean
        Return False
    End Function

    Public Function chkDemoVersion() As Boolean
        Return IsVlastnik()
    End Function

    Public Function isOLETarget() As Boolean
        Return IsVlastnik()
    End Function

    Public Function selfRegChecker() As Boolean
        Return IsVlastnik()
    End Function

    Public ReadOnly Property isSDKAbl As Boolean
        Get
            Return IsVlastnik()
        End Get
    End Property
#End Region

End Module
