' Stand-in for the add-in framework AddinExpress.MSO, which can't be had here: the module base
' class that the Office host loads, and the ribbon components that the add-in's designer creates.
' Only the members the add-in calls, plus what the host stand-in needs to load the module, raise
' its events and click its ribbon.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace AddinExpress.MSO

    Public Enum ADXOfficeHostApp
        ohaExcel = 1
        ohaWord = 2
    End Enum

    Public Enum ADXRibbons As Long
        msrExcelWorkbook = 524288
        msrWordDocument = 1048576
    End Enum

    Public Enum ADXRibbonXControlSize
        RibbonControlSizeRegular
        RibbonControlSizeLarge
    End Enum

    Public Interface IRibbonControl
    End Interface

    Public Class ADXAddinModule
        Inherits Component

        ''' <summary>The module the host loaded last.</summary>
        Public Shared ReadOnly Property CurrentInstance As ADXAddinModule
            Get
                Return current
            End Get
        End Property
        Private Shared current As ADXAddinModule

        Public Property HostApplication As Object
        Public Property HostType As ADXOfficeHostApp
        Public Property AddinName As String
        Public Property SupportedApps As ADXOfficeHostApp

        Public Event AddinStartupComplete(ByVal sender As Object, ByVal e As EventArgs)
        Public Event OnRibbonBeforeCreate(ByVal sender As Object, ByVal ribbonId As String)

        Public Sub New()
            current = Me
        End Sub

        Public Overridable Function GetContainer() As IContainer
            Return Nothing
        End Function

        ''' <summary>
        ''' Empty in this stub; in Add-in Express this is where the module removes the controls it
        ''' added to the host.
        ''' </summary>
        Public Overridable Sub UninstallControls()
        End Sub

        ''' <summary>Called by the host once it has handed over the application.</summary>
        Public Sub RaiseStartupComplete()
            RaiseEvent AddinStartupComplete(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Called by the host before it builds the ribbon.</summary>
        Public Sub RaiseRibbonBeforeCreate(ByVal ribbonId As String)
            RaiseEvent OnRibbonBeforeCreate(Me, ribbonId)
        End Sub

        Private Shared ReadOnly HostKeys As String() = {"Software\Microsoft\Office\Excel\Addins\", "Software\Microsoft\Office\Word\Addins\"}

        ''' <summary>Records the add-in with Excel and Word, under its ProgId, in the registry.</summary>
        Public Shared Sub ADXRegister(ByVal t As Type)
            ' The stub writes both the Excel and the Word keys whatever SupportedApps holds,
            ' writes them under the current user only, and registers no COM class, which Office
            ' needs in order to load a COM add-in by its ProgId.
            For Each hostKey In HostKeys
                Using key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(hostKey & ProgIdOf(t))
                    key.SetValue("FriendlyName", t.Name)
                    key.SetValue("LoadBehavior", 3)
                End Using
            Next
        End Sub

        Public Shared Sub ADXUnregister(ByVal t As Type)
            For Each hostKey In HostKeys
                Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree(hostKey & ProgIdOf(t), False)
            Next
        End Sub

        Private Shared Function ProgIdOf(ByVal t As Type) As String
            Dim progId = CType(Attribute.GetCustomAttribute(t, GetType(Runtime.InteropServices.ProgIdAttribute)), Runtime.InteropServices.ProgIdAttribute)
            Return If(progId Is Nothing, t.FullName, progId.Value)
        End Function
    End Class

    Public Class ADXRibbonComponent
        Inherits Component

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Id As String
        Public Property Caption As String
        Public Property Ribbons As ADXRibbons
        Public Property ImageTransparentColor As Color
        Public Property Visible As Boolean = True
    End Class

    Public Class ADXRibbonTab
        Inherits ADXRibbonComponent

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

        Public ReadOnly Property Controls As New List(Of ADXRibbonComponent)
        Public Property [Shared] As Boolean
    End Class

    Public Class ADXRibbonGroup
        Inherits ADXRibbonComponent

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

        Public ReadOnly Property Controls As New List(Of ADXRibbonComponent)
        Public Property AutoScale As Boolean
        Public Property CenterVertically As Boolean
        Public Property Image As Integer
        Public Property ImageList As ImageList
    End Class

    Public Class ADXRibbonButton
        Inherits ADXRibbonComponent
        Implements IRibbonControl

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

        Public Property Image As Integer
        Public Property ImageList As ImageList
        Public Property ImageMso As String
        Public Property ScreenTip As String
        Public Property SuperTip As String
        Public Property Description As String
        Public Property Size As ADXRibbonXControlSize
        Public Property ShowCaption As Boolean = True

        Public Event OnClick(ByVal sender As Object, ByVal control As IRibbonControl, ByVal pressed As Boolean)

        ''' <summary>Called by the host when the user clicks the button.</summary>
        Public Sub Click()
            RaiseEvent OnClick(Me, Me, False)
        End Sub
    End Class

    Public Class ADXRibbonDropDown
        Inherits ADXRibbonComponent

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

        Public ReadOnly Property Items As New List(Of ADXRibbonItem)
        ''' <summary>-1 while nothing is chosen.</summary>
        Public Property SelectedItemIndex As Integer = -1
        Public Property ScreenTip As String
        Public Property SuperTip As String
    End Class

    Public Class ADXRibbonItem
        Inherits ADXRibbonComponent

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class ADXRibbonSeparator
        Inherits ADXRibbonComponent

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class ADXExcelFunctionCategory
        Inherits Component
    End Class

    Public Class ADXExcelFunctionDescriptor
        Inherits Component
    End Class

End Namespace
