Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "17.11.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings 自動儲存功能"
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
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("300")>  _
        Public Property FormMain_Top() As Integer
            Get
                Return CType(Me("FormMain_Top"),Integer)
            End Get
            Set
                Me("FormMain_Top") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("450")>  _
        Public Property FormMain_Width() As Integer
            Get
                Return CType(Me("FormMain_Width"),Integer)
            End Get
            Set
                Me("FormMain_Width") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("300")>  _
        Public Property FormMain_Height() As Integer
            Get
                Return CType(Me("FormMain_Height"),Integer)
            End Get
            Set
                Me("FormMain_Height") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("300")>  _
        Public Property FormMain_Left() As Integer
            Get
                Return CType(Me("FormMain_Left"),Integer)
            End Get
            Set
                Me("FormMain_Left") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("64,64,64")>  _
        Public Property CustomColor1() As String
            Get
                Return CType(Me("CustomColor1"),String)
            End Get
            Set
                Me("CustomColor1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("128,128,128")>  _
        Public Property CustomColor2() As String
            Get
                Return CType(Me("CustomColor2"),String)
            End Get
            Set
                Me("CustomColor2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("192,192,192")>  _
        Public Property CustomColor3() As String
            Get
                Return CType(Me("CustomColor3"),String)
            End Get
            Set
                Me("CustomColor3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor001() As String
            Get
                Return CType(Me("ForeColor001"),String)
            End Get
            Set
                Me("ForeColor001") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor002() As String
            Get
                Return CType(Me("ForeColor002"),String)
            End Get
            Set
                Me("ForeColor002") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor003() As String
            Get
                Return CType(Me("ForeColor003"),String)
            End Get
            Set
                Me("ForeColor003") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor004() As String
            Get
                Return CType(Me("ForeColor004"),String)
            End Get
            Set
                Me("ForeColor004") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor006() As String
            Get
                Return CType(Me("ForeColor006"),String)
            End Get
            Set
                Me("ForeColor006") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor007() As String
            Get
                Return CType(Me("ForeColor007"),String)
            End Get
            Set
                Me("ForeColor007") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor008() As String
            Get
                Return CType(Me("ForeColor008"),String)
            End Get
            Set
                Me("ForeColor008") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor009() As String
            Get
                Return CType(Me("ForeColor009"),String)
            End Get
            Set
                Me("ForeColor009") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor010() As String
            Get
                Return CType(Me("ForeColor010"),String)
            End Get
            Set
                Me("ForeColor010") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor011() As String
            Get
                Return CType(Me("ForeColor011"),String)
            End Get
            Set
                Me("ForeColor011") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor012() As String
            Get
                Return CType(Me("ForeColor012"),String)
            End Get
            Set
                Me("ForeColor012") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor013() As String
            Get
                Return CType(Me("ForeColor013"),String)
            End Get
            Set
                Me("ForeColor013") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor014() As String
            Get
                Return CType(Me("ForeColor014"),String)
            End Get
            Set
                Me("ForeColor014") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor015() As String
            Get
                Return CType(Me("ForeColor015"),String)
            End Get
            Set
                Me("ForeColor015") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor016() As String
            Get
                Return CType(Me("ForeColor016"),String)
            End Get
            Set
                Me("ForeColor016") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor017() As String
            Get
                Return CType(Me("ForeColor017"),String)
            End Get
            Set
                Me("ForeColor017") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor018() As String
            Get
                Return CType(Me("ForeColor018"),String)
            End Get
            Set
                Me("ForeColor018") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor019() As String
            Get
                Return CType(Me("ForeColor019"),String)
            End Get
            Set
                Me("ForeColor019") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor020() As String
            Get
                Return CType(Me("ForeColor020"),String)
            End Get
            Set
                Me("ForeColor020") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor021() As String
            Get
                Return CType(Me("ForeColor021"),String)
            End Get
            Set
                Me("ForeColor021") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor022() As String
            Get
                Return CType(Me("ForeColor022"),String)
            End Get
            Set
                Me("ForeColor022") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor023() As String
            Get
                Return CType(Me("ForeColor023"),String)
            End Get
            Set
                Me("ForeColor023") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor024() As String
            Get
                Return CType(Me("ForeColor024"),String)
            End Get
            Set
                Me("ForeColor024") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor025() As String
            Get
                Return CType(Me("ForeColor025"),String)
            End Get
            Set
                Me("ForeColor025") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor026() As String
            Get
                Return CType(Me("ForeColor026"),String)
            End Get
            Set
                Me("ForeColor026") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor027() As String
            Get
                Return CType(Me("ForeColor027"),String)
            End Get
            Set
                Me("ForeColor027") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor028() As String
            Get
                Return CType(Me("ForeColor028"),String)
            End Get
            Set
                Me("ForeColor028") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor029() As String
            Get
                Return CType(Me("ForeColor029"),String)
            End Get
            Set
                Me("ForeColor029") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor030() As String
            Get
                Return CType(Me("ForeColor030"),String)
            End Get
            Set
                Me("ForeColor030") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor031() As String
            Get
                Return CType(Me("ForeColor031"),String)
            End Get
            Set
                Me("ForeColor031") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor032() As String
            Get
                Return CType(Me("ForeColor032"),String)
            End Get
            Set
                Me("ForeColor032") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor033() As String
            Get
                Return CType(Me("ForeColor033"),String)
            End Get
            Set
                Me("ForeColor033") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor034() As String
            Get
                Return CType(Me("ForeColor034"),String)
            End Get
            Set
                Me("ForeColor034") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor035() As String
            Get
                Return CType(Me("ForeColor035"),String)
            End Get
            Set
                Me("ForeColor035") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor036() As String
            Get
                Return CType(Me("ForeColor036"),String)
            End Get
            Set
                Me("ForeColor036") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor037() As String
            Get
                Return CType(Me("ForeColor037"),String)
            End Get
            Set
                Me("ForeColor037") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor038() As String
            Get
                Return CType(Me("ForeColor038"),String)
            End Get
            Set
                Me("ForeColor038") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor039() As String
            Get
                Return CType(Me("ForeColor039"),String)
            End Get
            Set
                Me("ForeColor039") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor040() As String
            Get
                Return CType(Me("ForeColor040"),String)
            End Get
            Set
                Me("ForeColor040") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor041() As String
            Get
                Return CType(Me("ForeColor041"),String)
            End Get
            Set
                Me("ForeColor041") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor042() As String
            Get
                Return CType(Me("ForeColor042"),String)
            End Get
            Set
                Me("ForeColor042") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor043() As String
            Get
                Return CType(Me("ForeColor043"),String)
            End Get
            Set
                Me("ForeColor043") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor044() As String
            Get
                Return CType(Me("ForeColor044"),String)
            End Get
            Set
                Me("ForeColor044") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor045() As String
            Get
                Return CType(Me("ForeColor045"),String)
            End Get
            Set
                Me("ForeColor045") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor046() As String
            Get
                Return CType(Me("ForeColor046"),String)
            End Get
            Set
                Me("ForeColor046") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor047() As String
            Get
                Return CType(Me("ForeColor047"),String)
            End Get
            Set
                Me("ForeColor047") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor048() As String
            Get
                Return CType(Me("ForeColor048"),String)
            End Get
            Set
                Me("ForeColor048") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor049() As String
            Get
                Return CType(Me("ForeColor049"),String)
            End Get
            Set
                Me("ForeColor049") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor050() As String
            Get
                Return CType(Me("ForeColor050"),String)
            End Get
            Set
                Me("ForeColor050") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor051() As String
            Get
                Return CType(Me("ForeColor051"),String)
            End Get
            Set
                Me("ForeColor051") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor052() As String
            Get
                Return CType(Me("ForeColor052"),String)
            End Get
            Set
                Me("ForeColor052") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor053() As String
            Get
                Return CType(Me("ForeColor053"),String)
            End Get
            Set
                Me("ForeColor053") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor054() As String
            Get
                Return CType(Me("ForeColor054"),String)
            End Get
            Set
                Me("ForeColor054") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor055() As String
            Get
                Return CType(Me("ForeColor055"),String)
            End Get
            Set
                Me("ForeColor055") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor056() As String
            Get
                Return CType(Me("ForeColor056"),String)
            End Get
            Set
                Me("ForeColor056") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor057() As String
            Get
                Return CType(Me("ForeColor057"),String)
            End Get
            Set
                Me("ForeColor057") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor058() As String
            Get
                Return CType(Me("ForeColor058"),String)
            End Get
            Set
                Me("ForeColor058") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor059() As String
            Get
                Return CType(Me("ForeColor059"),String)
            End Get
            Set
                Me("ForeColor059") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor060() As String
            Get
                Return CType(Me("ForeColor060"),String)
            End Get
            Set
                Me("ForeColor060") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor061() As String
            Get
                Return CType(Me("ForeColor061"),String)
            End Get
            Set
                Me("ForeColor061") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor062() As String
            Get
                Return CType(Me("ForeColor062"),String)
            End Get
            Set
                Me("ForeColor062") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor063() As String
            Get
                Return CType(Me("ForeColor063"),String)
            End Get
            Set
                Me("ForeColor063") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor064() As String
            Get
                Return CType(Me("ForeColor064"),String)
            End Get
            Set
                Me("ForeColor064") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor065() As String
            Get
                Return CType(Me("ForeColor065"),String)
            End Get
            Set
                Me("ForeColor065") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor066() As String
            Get
                Return CType(Me("ForeColor066"),String)
            End Get
            Set
                Me("ForeColor066") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor067() As String
            Get
                Return CType(Me("ForeColor067"),String)
            End Get
            Set
                Me("ForeColor067") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor068() As String
            Get
                Return CType(Me("ForeColor068"),String)
            End Get
            Set
                Me("ForeColor068") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor069() As String
            Get
                Return CType(Me("ForeColor069"),String)
            End Get
            Set
                Me("ForeColor069") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor070() As String
            Get
                Return CType(Me("ForeColor070"),String)
            End Get
            Set
                Me("ForeColor070") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor071() As String
            Get
                Return CType(Me("ForeColor071"),String)
            End Get
            Set
                Me("ForeColor071") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor072() As String
            Get
                Return CType(Me("ForeColor072"),String)
            End Get
            Set
                Me("ForeColor072") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor073() As String
            Get
                Return CType(Me("ForeColor073"),String)
            End Get
            Set
                Me("ForeColor073") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor074() As String
            Get
                Return CType(Me("ForeColor074"),String)
            End Get
            Set
                Me("ForeColor074") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor075() As String
            Get
                Return CType(Me("ForeColor075"),String)
            End Get
            Set
                Me("ForeColor075") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor076() As String
            Get
                Return CType(Me("ForeColor076"),String)
            End Get
            Set
                Me("ForeColor076") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor077() As String
            Get
                Return CType(Me("ForeColor077"),String)
            End Get
            Set
                Me("ForeColor077") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor078() As String
            Get
                Return CType(Me("ForeColor078"),String)
            End Get
            Set
                Me("ForeColor078") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor079() As String
            Get
                Return CType(Me("ForeColor079"),String)
            End Get
            Set
                Me("ForeColor079") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor080() As String
            Get
                Return CType(Me("ForeColor080"),String)
            End Get
            Set
                Me("ForeColor080") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor081() As String
            Get
                Return CType(Me("ForeColor081"),String)
            End Get
            Set
                Me("ForeColor081") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor082() As String
            Get
                Return CType(Me("ForeColor082"),String)
            End Get
            Set
                Me("ForeColor082") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor083() As String
            Get
                Return CType(Me("ForeColor083"),String)
            End Get
            Set
                Me("ForeColor083") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor084() As String
            Get
                Return CType(Me("ForeColor084"),String)
            End Get
            Set
                Me("ForeColor084") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor085() As String
            Get
                Return CType(Me("ForeColor085"),String)
            End Get
            Set
                Me("ForeColor085") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor086() As String
            Get
                Return CType(Me("ForeColor086"),String)
            End Get
            Set
                Me("ForeColor086") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor087() As String
            Get
                Return CType(Me("ForeColor087"),String)
            End Get
            Set
                Me("ForeColor087") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor088() As String
            Get
                Return CType(Me("ForeColor088"),String)
            End Get
            Set
                Me("ForeColor088") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor089() As String
            Get
                Return CType(Me("ForeColor089"),String)
            End Get
            Set
                Me("ForeColor089") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor090() As String
            Get
                Return CType(Me("ForeColor090"),String)
            End Get
            Set
                Me("ForeColor090") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor091() As String
            Get
                Return CType(Me("ForeColor091"),String)
            End Get
            Set
                Me("ForeColor091") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor092() As String
            Get
                Return CType(Me("ForeColor092"),String)
            End Get
            Set
                Me("ForeColor092") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor093() As String
            Get
                Return CType(Me("ForeColor093"),String)
            End Get
            Set
                Me("ForeColor093") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor094() As String
            Get
                Return CType(Me("ForeColor094"),String)
            End Get
            Set
                Me("ForeColor094") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor095() As String
            Get
                Return CType(Me("ForeColor095"),String)
            End Get
            Set
                Me("ForeColor095") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor096() As String
            Get
                Return CType(Me("ForeColor096"),String)
            End Get
            Set
                Me("ForeColor096") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor097() As String
            Get
                Return CType(Me("ForeColor097"),String)
            End Get
            Set
                Me("ForeColor097") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor098() As String
            Get
                Return CType(Me("ForeColor098"),String)
            End Get
            Set
                Me("ForeColor098") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor099() As String
            Get
                Return CType(Me("ForeColor099"),String)
            End Get
            Set
                Me("ForeColor099") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor100() As String
            Get
                Return CType(Me("ForeColor100"),String)
            End Get
            Set
                Me("ForeColor100") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor101() As String
            Get
                Return CType(Me("ForeColor101"),String)
            End Get
            Set
                Me("ForeColor101") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor102() As String
            Get
                Return CType(Me("ForeColor102"),String)
            End Get
            Set
                Me("ForeColor102") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor103() As String
            Get
                Return CType(Me("ForeColor103"),String)
            End Get
            Set
                Me("ForeColor103") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor104() As String
            Get
                Return CType(Me("ForeColor104"),String)
            End Get
            Set
                Me("ForeColor104") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor105() As String
            Get
                Return CType(Me("ForeColor105"),String)
            End Get
            Set
                Me("ForeColor105") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor106() As String
            Get
                Return CType(Me("ForeColor106"),String)
            End Get
            Set
                Me("ForeColor106") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor107() As String
            Get
                Return CType(Me("ForeColor107"),String)
            End Get
            Set
                Me("ForeColor107") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor108() As String
            Get
                Return CType(Me("ForeColor108"),String)
            End Get
            Set
                Me("ForeColor108") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor109() As String
            Get
                Return CType(Me("ForeColor109"),String)
            End Get
            Set
                Me("ForeColor109") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor110() As String
            Get
                Return CType(Me("ForeColor110"),String)
            End Get
            Set
                Me("ForeColor110") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor111() As String
            Get
                Return CType(Me("ForeColor111"),String)
            End Get
            Set
                Me("ForeColor111") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor112() As String
            Get
                Return CType(Me("ForeColor112"),String)
            End Get
            Set
                Me("ForeColor112") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor113() As String
            Get
                Return CType(Me("ForeColor113"),String)
            End Get
            Set
                Me("ForeColor113") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor114() As String
            Get
                Return CType(Me("ForeColor114"),String)
            End Get
            Set
                Me("ForeColor114") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor115() As String
            Get
                Return CType(Me("ForeColor115"),String)
            End Get
            Set
                Me("ForeColor115") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor116() As String
            Get
                Return CType(Me("ForeColor116"),String)
            End Get
            Set
                Me("ForeColor116") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor117() As String
            Get
                Return CType(Me("ForeColor117"),String)
            End Get
            Set
                Me("ForeColor117") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor118() As String
            Get
                Return CType(Me("ForeColor118"),String)
            End Get
            Set
                Me("ForeColor118") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor119() As String
            Get
                Return CType(Me("ForeColor119"),String)
            End Get
            Set
                Me("ForeColor119") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor120() As String
            Get
                Return CType(Me("ForeColor120"),String)
            End Get
            Set
                Me("ForeColor120") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor121() As String
            Get
                Return CType(Me("ForeColor121"),String)
            End Get
            Set
                Me("ForeColor121") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor122() As String
            Get
                Return CType(Me("ForeColor122"),String)
            End Get
            Set
                Me("ForeColor122") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor123() As String
            Get
                Return CType(Me("ForeColor123"),String)
            End Get
            Set
                Me("ForeColor123") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor124() As String
            Get
                Return CType(Me("ForeColor124"),String)
            End Get
            Set
                Me("ForeColor124") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor125() As String
            Get
                Return CType(Me("ForeColor125"),String)
            End Get
            Set
                Me("ForeColor125") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor126() As String
            Get
                Return CType(Me("ForeColor126"),String)
            End Get
            Set
                Me("ForeColor126") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor127() As String
            Get
                Return CType(Me("ForeColor127"),String)
            End Get
            Set
                Me("ForeColor127") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor128() As String
            Get
                Return CType(Me("ForeColor128"),String)
            End Get
            Set
                Me("ForeColor128") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor129() As String
            Get
                Return CType(Me("ForeColor129"),String)
            End Get
            Set
                Me("ForeColor129") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor130() As String
            Get
                Return CType(Me("ForeColor130"),String)
            End Get
            Set
                Me("ForeColor130") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor131() As String
            Get
                Return CType(Me("ForeColor131"),String)
            End Get
            Set
                Me("ForeColor131") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor132() As String
            Get
                Return CType(Me("ForeColor132"),String)
            End Get
            Set
                Me("ForeColor132") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor133() As String
            Get
                Return CType(Me("ForeColor133"),String)
            End Get
            Set
                Me("ForeColor133") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor134() As String
            Get
                Return CType(Me("ForeColor134"),String)
            End Get
            Set
                Me("ForeColor134") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor135() As String
            Get
                Return CType(Me("ForeColor135"),String)
            End Get
            Set
                Me("ForeColor135") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor136() As String
            Get
                Return CType(Me("ForeColor136"),String)
            End Get
            Set
                Me("ForeColor136") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor137() As String
            Get
                Return CType(Me("ForeColor137"),String)
            End Get
            Set
                Me("ForeColor137") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor138() As String
            Get
                Return CType(Me("ForeColor138"),String)
            End Get
            Set
                Me("ForeColor138") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor139() As String
            Get
                Return CType(Me("ForeColor139"),String)
            End Get
            Set
                Me("ForeColor139") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor140() As String
            Get
                Return CType(Me("ForeColor140"),String)
            End Get
            Set
                Me("ForeColor140") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor141() As String
            Get
                Return CType(Me("ForeColor141"),String)
            End Get
            Set
                Me("ForeColor141") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor142() As String
            Get
                Return CType(Me("ForeColor142"),String)
            End Get
            Set
                Me("ForeColor142") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor143() As String
            Get
                Return CType(Me("ForeColor143"),String)
            End Get
            Set
                Me("ForeColor143") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor000() As String
            Get
                Return CType(Me("ForeColor000"),String)
            End Get
            Set
                Me("ForeColor000") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor005() As String
            Get
                Return CType(Me("ForeColor005"),String)
            End Get
            Set
                Me("ForeColor005") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ClipBoardOutput() As Boolean
            Get
                Return CType(Me("ClipBoardOutput"),Boolean)
            End Get
            Set
                Me("ClipBoardOutput") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("BackAlphe,BackName,ForeAlphe,ForeName")>  _
        Public Property ClipBoardFormat() As String
            Get
                Return CType(Me("ClipBoardFormat"),String)
            End Get
            Set
                Me("ClipBoardFormat") = value
            End Set
        End Property
    End Class
End Namespace
