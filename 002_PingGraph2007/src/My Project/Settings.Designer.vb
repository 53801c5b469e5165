Option Strict On
Option Explicit On

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub
#End If
#End Region

        Public Shared ReadOnly Property [Default]() As MySettings
            Get

#If _MyType = "WindowsForms" Then
                If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property NoFragment() As Boolean
            Get
                Return CType(Me("NoFragment"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("NoFragment") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1000")> _
        Public Property TestInterval() As Integer
            Get
                Return CType(Me("TestInterval"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("TestInterval") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("5000")> _
        Public Property HTTPTimeout() As Integer
            Get
                Return CType(Me("HTTPTimeout"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("HTTPTimeout") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1000")> _
        Public Property Timeout() As Integer
            Get
                Return CType(Me("Timeout"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Timeout") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("64")> _
        Public Property TTL() As Integer
            Get
                Return CType(Me("TTL"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("TTL") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Sensors.txt")> _
        Public Property InputFile() As String
            Get
                Return CType(Me("InputFile"), String)
            End Get
            Set(ByVal value As String)
                Me("InputFile") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("60000")> _
        Public Property RefreshInterval() As Integer
            Get
                Return CType(Me("RefreshInterval"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("RefreshInterval") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("AgentData.txt")> _
        Public Property AgentFile() As String
            Get
                Return CType(Me("AgentFile"), String)
            End Get
            Set(ByVal value As String)
                Me("AgentFile") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("localhost")> _
        Public Property Server1() As String
            Get
                Return CType(Me("Server1"), String)
            End Get
            Set(ByVal value As String)
                Me("Server1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("localhost")> _
        Public Property Server2() As String
            Get
                Return CType(Me("Server2"), String)
            End Get
            Set(ByVal value As String)
                Me("Server2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("localhost")> _
        Public Property Server3() As String
            Get
                Return CType(Me("Server3"), String)
            End Get
            Set(ByVal value As String)
                Me("Server3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("localhost")> _
        Public Property Server4() As String
            Get
                Return CType(Me("Server4"), String)
            End Get
            Set(ByVal value As String)
                Me("Server4") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("localhost")> _
        Public Property Server5() As String
            Get
                Return CType(Me("Server5"), String)
            End Get
            Set(ByVal value As String)
                Me("Server5") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("localhost")> _
        Public Property Server6() As String
            Get
                Return CType(Me("Server6"), String)
            End Get
            Set(ByVal value As String)
                Me("Server6") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("localhost")> _
        Public Property Server7() As String
            Get
                Return CType(Me("Server7"), String)
            End Get
            Set(ByVal value As String)
                Me("Server7") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("localhost")> _
        Public Property Server8() As String
            Get
                Return CType(Me("Server8"), String)
            End Get
            Set(ByVal value As String)
                Me("Server8") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("localhost")> _
        Public Property Server9() As String
            Get
                Return CType(Me("Server9"), String)
            End Get
            Set(ByVal value As String)
                Me("Server9") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("localhost")> _
        Public Property Server10() As String
            Get
                Return CType(Me("Server10"), String)
            End Get
            Set(ByVal value As String)
                Me("Server10") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("localhost")> _
        Public Property Server11() As String
            Get
                Return CType(Me("Server11"), String)
            End Get
            Set(ByVal value As String)
                Me("Server11") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("localhost")> _
        Public Property Server12() As String
            Get
                Return CType(Me("Server12"), String)
            End Get
            Set(ByVal value As String)
                Me("Server12") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("localhost")> _
        Public Property Server13() As String
            Get
                Return CType(Me("Server13"), String)
            End Get
            Set(ByVal value As String)
                Me("Server13") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("localhost")> _
        Public Property Server14() As String
            Get
                Return CType(Me("Server14"), String)
            End Get
            Set(ByVal value As String)
                Me("Server14") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("localhost")> _
        Public Property Server15() As String
            Get
                Return CType(Me("Server15"), String)
            End Get
            Set(ByVal value As String)
                Me("Server15") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("localhost")> _
        Public Property Server16() As String
            Get
                Return CType(Me("Server16"), String)
            End Get
            Set(ByVal value As String)
                Me("Server16") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("localhost")> _
        Public Property Server17() As String
            Get
                Return CType(Me("Server17"), String)
            End Get
            Set(ByVal value As String)
                Me("Server17") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("localhost")> _
        Public Property Server18() As String
            Get
                Return CType(Me("Server18"), String)
            End Get
            Set(ByVal value As String)
                Me("Server18") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("localhost")> _
        Public Property Server19() As String
            Get
                Return CType(Me("Server19"), String)
            End Get
            Set(ByVal value As String)
                Me("Server19") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("localhost")> _
        Public Property Server20() As String
            Get
                Return CType(Me("Server20"), String)
            End Get
            Set(ByVal value As String)
                Me("Server20") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Host 1")> _
        Public Property Label1() As String
            Get
                Return CType(Me("Label1"), String)
            End Get
            Set(ByVal value As String)
                Me("Label1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Host 2")> _
        Public Property Label2() As String
            Get
                Return CType(Me("Label2"), String)
            End Get
            Set(ByVal value As String)
                Me("Label2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Host 3")> _
        Public Property Label3() As String
            Get
                Return CType(Me("Label3"), String)
            End Get
            Set(ByVal value As String)
                Me("Label3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Host 4")> _
        Public Property Label4() As String
            Get
                Return CType(Me("Label4"), String)
            End Get
            Set(ByVal value As String)
                Me("Label4") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Host 5")> _
        Public Property Label5() As String
            Get
                Return CType(Me("Label5"), String)
            End Get
            Set(ByVal value As String)
                Me("Label5") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Host 6")> _
        Public Property Label6() As String
            Get
                Return CType(Me("Label6"), String)
            End Get
            Set(ByVal value As String)
                Me("Label6") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Host 7")> _
        Public Property Label7() As String
            Get
                Return CType(Me("Label7"), String)
            End Get
            Set(ByVal value As String)
                Me("Label7") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Host 8")> _
        Public Property Label8() As String
            Get
                Return CType(Me("Label8"), String)
            End Get
            Set(ByVal value As String)
                Me("Label8") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Host 9")> _
        Public Property Label9() As String
            Get
                Return CType(Me("Label9"), String)
            End Get
            Set(ByVal value As String)
                Me("Label9") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Host 10")> _
        Public Property Label10() As String
            Get
                Return CType(Me("Label10"), String)
            End Get
            Set(ByVal value As String)
                Me("Label10") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Host 11")> _
        Public Property Label11() As String
            Get
                Return CType(Me("Label11"), String)
            End Get
            Set(ByVal value As String)
                Me("Label11") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Host 12")> _
        Public Property Label12() As String
            Get
                Return CType(Me("Label12"), String)
            End Get
            Set(ByVal value As String)
                Me("Label12") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Host 13")> _
        Public Property Label13() As String
            Get
                Return CType(Me("Label13"), String)
            End Get
            Set(ByVal value As String)
                Me("Label13") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Host 14")> _
        Public Property Label14() As String
            Get
                Return CType(Me("Label14"), String)
            End Get
            Set(ByVal value As String)
                Me("Label14") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Host 15")> _
        Public Property Label15() As String
            Get
                Return CType(Me("Label15"), String)
            End Get
            Set(ByVal value As String)
                Me("Label15") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Host 16")> _
        Public Property Label16() As String
            Get
                Return CType(Me("Label16"), String)
            End Get
            Set(ByVal value As String)
                Me("Label16") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Host 17")> _
        Public Property Label17() As String
            Get
                Return CType(Me("Label17"), String)
            End Get
            Set(ByVal value As String)
                Me("Label17") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Host 18")> _
        Public Property Label18() As String
            Get
                Return CType(Me("Label18"), String)
            End Get
            Set(ByVal value As String)
                Me("Label18") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Host 19")> _
        Public Property Label19() As String
            Get
                Return CType(Me("Label19"), String)
            End Get
            Set(ByVal value As String)
                Me("Label19") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Host 20")> _
        Public Property Label20() As String
            Get
                Return CType(Me("Label20"), String)
            End Get
            Set(ByVal value As String)
                Me("Label20") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("ICMP")> _
        Public Property Server1Type() As String
            Get
                Return CType(Me("Server1Type"), String)
            End Get
            Set(ByVal value As String)
                Me("Server1Type") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("ICMP")> _
        Public Property Server2Type() As String
            Get
                Return CType(Me("Server2Type"), String)
            End Get
            Set(ByVal value As String)
                Me("Server2Type") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("ICMP")> _
        Public Property Server3Type() As String
            Get
                Return CType(Me("Server3Type"), String)
            End Get
            Set(ByVal value As String)
                Me("Server3Type") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("ICMP")> _
        Public Property Server4Type() As String
            Get
                Return CType(Me("Server4Type"), String)
            End Get
            Set(ByVal value As String)
                Me("Server4Type") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("ICMP")> _
        Public Property Server5Type() As String
            Get
                Return CType(Me("Server5Type"), String)
            End Get
            Set(ByVal value As String)
                Me("Server5Type") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("ICMP")> _
        Public Property Server6Type() As String
            Get
                Return CType(Me("Server6Type"), String)
            End Get
            Set(ByVal value As String)
                Me("Server6Type") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("ICMP")> _
        Public Property Server7Type() As String
            Get
                Return CType(Me("Server7Type"), String)
            End Get
            Set(ByVal value As String)
                Me("Server7Type") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("ICMP")> _
        Public Property Server8Type() As String
            Get
                Return CType(Me("Server8Type"), String)
            End Get
            Set(ByVal value As String)
                Me("Server8Type") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("ICMP")> _
        Public Property Server9Type() As String
            Get
                Return CType(Me("Server9Type"), String)
            End Get
            Set(ByVal value As String)
                Me("Server9Type") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("ICMP")> _
        Public Property Server10Type() As String
            Get
                Return CType(Me("Server10Type"), String)
            End Get
            Set(ByVal value As String)
                Me("Server10Type") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("ICMP")> _
        Public Property Server11Type() As String
            Get
                Return CType(Me("Server11Type"), String)
            End Get
            Set(ByVal value As String)
                Me("Server11Type") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("ICMP")> _
        Public Property Server12Type() As String
            Get
                Return CType(Me("Server12Type"), String)
            End Get
            Set(ByVal value As String)
                Me("Server12Type") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("ICMP")> _
        Public Property Server13Type() As String
            Get
                Return CType(Me("Server13Type"), String)
            End Get
            Set(ByVal value As String)
                Me("Server13Type") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("ICMP")> _
        Public Property Server14Type() As String
            Get
                Return CType(Me("Server14Type"), String)
            End Get
            Set(ByVal value As String)
                Me("Server14Type") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("ICMP")> _
        Public Property Server15Type() As String
            Get
                Return CType(Me("Server15Type"), String)
            End Get
            Set(ByVal value As String)
                Me("Server15Type") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("ICMP")> _
        Public Property Server16Type() As String
            Get
                Return CType(Me("Server16Type"), String)
            End Get
            Set(ByVal value As String)
                Me("Server16Type") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("ICMP")> _
        Public Property Server17Type() As String
            Get
                Return CType(Me("Server17Type"), String)
            End Get
            Set(ByVal value As String)
                Me("Server17Type") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("ICMP")> _
        Public Property Server18Type() As String
            Get
                Return CType(Me("Server18Type"), String)
            End Get
            Set(ByVal value As String)
                Me("Server18Type") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("ICMP")> _
        Public Property Server19Type() As String
            Get
                Return CType(Me("Server19Type"), String)
            End Get
            Set(ByVal value As String)
                Me("Server19Type") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("ICMP")> _
        Public Property Server20Type() As String
            Get
                Return CType(Me("Server20Type"), String)
            End Get
            Set(ByVal value As String)
                Me("Server20Type") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property OldPing() As Boolean
            Get
                Return CType(Me("OldPing"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("OldPing") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property ShowLabels() As Boolean
            Get
                Return CType(Me("ShowLabels"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ShowLabels") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("3")> _
        Public Property AllowedFailures() As Integer
            Get
                Return CType(Me("AllowedFailures"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("AllowedFailures") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property RandomVariation() As Integer
            Get
                Return CType(Me("RandomVariation"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("RandomVariation") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("2")> _
        Public Property LineWidth() As Integer
            Get
                Return CType(Me("LineWidth"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("LineWidth") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")> _
        Public Property BackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("BackColor"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("BackColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("White")> _
        Public Property LLabelsColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("LLabelsColor"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("LLabelsColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Yellow")> _
        Public Property ULabelsColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("ULabelsColor"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("ULabelsColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")> _
        Public Property GraphBColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("GraphBColor"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("GraphBColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("9")> _
        Public Property LabelsFontSize() As Integer
            Get
                Return CType(Me("LabelsFontSize"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("LabelsFontSize") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Red")> _
        Public Property ErrorColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("ErrorColor"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("ErrorColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Error")> _
        Public Property ErrorText() As String
            Get
                Return CType(Me("ErrorText"), String)
            End Get
            Set(ByVal value As String)
                Me("ErrorText") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Orange")> _
        Public Property TimeoutColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("TimeoutColor"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("TimeoutColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Timeout")> _
        Public Property TimeoutText() As String
            Get
                Return CType(Me("TimeoutText"), String)
            End Get
            Set(ByVal value As String)
                Me("TimeoutText") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Microsoft Sans Serif")> _
        Public Property LLFont() As String
            Get
                Return CType(Me("LLFont"), String)
            End Get
            Set(ByVal value As String)
                Me("LLFont") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Lime")> _
        Public Property Line1Col() As Global.System.Drawing.Color
            Get
                Return CType(Me("Line1Col"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("Line1Col") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Green")> _
        Public Property Line2Col() As Global.System.Drawing.Color
            Get
                Return CType(Me("Line2Col"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("Line2Col") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Yellow")> _
        Public Property Line3Col() As Global.System.Drawing.Color
            Get
                Return CType(Me("Line3Col"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("Line3Col") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Orange")> _
        Public Property Line4Col() As Global.System.Drawing.Color
            Get
                Return CType(Me("Line4Col"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("Line4Col") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Red")> _
        Public Property Line5Col() As Global.System.Drawing.Color
            Get
                Return CType(Me("Line5Col"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("Line5Col") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property LogS1() As Boolean
            Get
                Return CType(Me("LogS1"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("LogS1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property LogS2() As Boolean
            Get
                Return CType(Me("LogS2"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("LogS2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property LogS3() As Boolean
            Get
                Return CType(Me("LogS3"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("LogS3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property LogS4() As Boolean
            Get
                Return CType(Me("LogS4"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("LogS4") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property LogS5() As Boolean
            Get
                Return CType(Me("LogS5"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("LogS5") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property LogS6() As Boolean
            Get
                Return CType(Me("LogS6"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("LogS6") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property LogS7() As Boolean
            Get
                Return CType(Me("LogS7"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("LogS7") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property LogS8() As Boolean
            Get
                Return CType(Me("LogS8"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("LogS8") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property LogS9() As Boolean
            Get
                Return CType(Me("LogS9"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("LogS9") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property LogS10() As Boolean
            Get
                Return CType(Me("LogS10"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("LogS10") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property LogS11() As Boolean
            Get
                Return CType(Me("LogS11"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("LogS11") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property LogS12() As Boolean
            Get
                Return CType(Me("LogS12"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("LogS12") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property LogS13() As Boolean
            Get
                Return CType(Me("LogS13"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("LogS13") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property LogS14() As Boolean
            Get
                Return CType(Me("LogS14"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("LogS14") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property LogS15() As Boolean
            Get
                Return CType(Me("LogS15"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("LogS15") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property LogS16() As Boolean
            Get
                Return CType(Me("LogS16"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("LogS16") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property LogS17() As Boolean
            Get
                Return CType(Me("LogS17"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("LogS17") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property LogS18() As Boolean
            Get
                Return CType(Me("LogS18"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("LogS18") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property LogS19() As Boolean
            Get
                Return CType(Me("LogS19"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("LogS19") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property LogS20() As Boolean
            Get
                Return CType(Me("LogS20"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("LogS20") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property RndS1() As Boolean
            Get
                Return CType(Me("RndS1"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("RndS1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property RndS2() As Boolean
            Get
                Return CType(Me("RndS2"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("RndS2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property RndS3() As Boolean
            Get
                Return CType(Me("RndS3"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("RndS3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property RndS4() As Boolean
            Get
                Return CType(Me("RndS4"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("RndS4") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property RndS5() As Boolean
            Get
                Return CType(Me("RndS5"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("RndS5") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property RndS6() As Boolean
            Get
                Return CType(Me("RndS6"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("RndS6") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property RndS7() As Boolean
            Get
                Return CType(Me("RndS7"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("RndS7") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property RndS8() As Boolean
            Get
                Return CType(Me("RndS8"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("RndS8") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property RndS9() As Boolean
            Get
                Return CType(Me("RndS9"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("RndS9") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property RndS10() As Boolean
            Get
                Return CType(Me("RndS10"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("RndS10") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property RndS11() As Boolean
            Get
                Return CType(Me("RndS11"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("RndS11") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property RndS12() As Boolean
            Get
                Return CType(Me("RndS12"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("RndS12") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property RndS13() As Boolean
            Get
                Return CType(Me("RndS13"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("RndS13") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property RndS14() As Boolean
            Get
                Return CType(Me("RndS14"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("RndS14") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property RndS15() As Boolean
            Get
                Return CType(Me("RndS15"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("RndS15") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property RndS16() As Boolean
            Get
                Return CType(Me("RndS16"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("RndS16") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property RndS17() As Boolean
            Get
                Return CType(Me("RndS17"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("RndS17") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property RndS18() As Boolean
            Get
                Return CType(Me("RndS18"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("RndS18") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property RndS19() As Boolean
            Get
                Return CType(Me("RndS19"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("RndS19") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property RndS20() As Boolean
            Get
                Return CType(Me("RndS20"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("RndS20") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("3")> _
        Public Property LogFailedTimes() As Integer
            Get
                Return CType(Me("LogFailedTimes"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("LogFailedTimes") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property StartMax() As Boolean
            Get
                Return CType(Me("StartMax"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("StartMax") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property LogSpikes() As Boolean
            Get
                Return CType(Me("LogSpikes"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("LogSpikes") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("5000")> _
        Public Property AgentInterval() As Integer
            Get
                Return CType(Me("AgentInterval"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("AgentInterval") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property SaveLog() As Boolean
            Get
                Return CType(Me("SaveLog"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SaveLog") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Failures.log")> _
        Public Property LogFile() As String
            Get
                Return CType(Me("LogFile"), String)
            End Get
            Set(ByVal value As String)
                Me("LogFile") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.PingGraph2007.My.MySettings
            Get
                Return Global.PingGraph2007.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
