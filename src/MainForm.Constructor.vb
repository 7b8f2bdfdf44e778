Imports System.Threading.Thread
Imports System.IO.Ports
Imports DG.DynamicLibrary_MultiPlateformage
Imports System.ComponentModel

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    #Region "Variables"

    Private ReadOnly CommPort As New SerialPort
    Private IsModemFound As Boolean = False
    Private time As Integer = 0
    Private Comok As Boolean = False
    Private Rec As Boolean = False
    Private savefichier As Boolean = False
    Private ReadOnly Baudrate As Integer = 115200
    Private step_interval As Integer = 1

    #End Region

    #Region "Events"

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()

        ' Registered before InitializeComponent so an exception raised on the UI thread while the
        ' designer builds the controls already reaches this handler.
        AddHandler Application.ThreadException, AddressOf OnThreadException

        'Appeler Application.ThreadException OnThreadException plus tôt possible.
        'Dans le formulaire principal il est possible d'instancier dans constructeur.

        AddHandler AppDomain.CurrentDomain.UnhandledException, AddressOf UnhandledExceptionEventRaised
        'Ajoute l'event non catchable, concerne d'éventuels appels non catchables par Application.ThreadException et errorhandlers de niveau inférieurs.
        'Par exemple, fonctionne pour verrou deadlock, event sur le context UI +45 secondes (Environment.FailFast).

        ' Cette méthode appelle InitializeComponent() nécessaire pour concepteur Windows Forms.
        InitializeComponent()

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)

        ' Managed components are released only on an explicit Dispose; on the finalizer path,
        ' disposing is False and only the base cleanup runs.
        If (disposing) Then

            If (components IsNot Nothing) Then

                components.Dispose()

            End If

        End If

        ' Runs in both paths, after the components are released.
        MyBase.Dispose(disposing)

    End Sub

    #End Region

End Class
