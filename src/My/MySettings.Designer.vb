Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "14.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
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
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("""""")>  _
        Public Property locOutraPastaDoc() As String
            Get
                Return CType(Me("locOutraPastaDoc"),String)
            End Get
            Set
                Me("locOutraPastaDoc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("""""")>  _
        Public Property locOutraPastaCif() As String
            Get
                Return CType(Me("locOutraPastaCif"),String)
            End Get
            Set
                Me("locOutraPastaCif") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("""""")>  _
        Public Property locOutraPastaIlu() As String
            Get
                Return CType(Me("locOutraPastaIlu"),String)
            End Get
            Set
                Me("locOutraPastaIlu") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("""""")>  _
        Public Property locOutraPastaFic() As String
            Get
                Return CType(Me("locOutraPastaFic"),String)
            End Get
            Set
                Me("locOutraPastaFic") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("""""")>  _
        Public Property locOutraPastaCon() As String
            Get
                Return CType(Me("locOutraPastaCon"),String)
            End Get
            Set
                Me("locOutraPastaCon") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("""""")>  _
        Public Property locOutraPastaCli() As String
            Get
                Return CType(Me("locOutraPastaCli"),String)
            End Get
            Set
                Me("locOutraPastaCli") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("""""")>  _
        Public Property locOutraPastaAbr() As String
            Get
                Return CType(Me("locOutraPastaAbr"),String)
            End Get
            Set
                Me("locOutraPastaAbr") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("""""")>  _
        Public Property locOutraPastaExp() As String
            Get
                Return CType(Me("locOutraPastaExp"),String)
            End Get
            Set
                Me("locOutraPastaExp") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("""""")>  _
        Public Property locOutraPastaAce() As String
            Get
                Return CType(Me("locOutraPastaAce"),String)
            End Get
            Set
                Me("locOutraPastaAce") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property locLogin() As Global.System.Drawing.Point
            Get
                Return CType(Me("locLogin"),Global.System.Drawing.Point)
            End Get
            Set
                Me("locLogin") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property locDocs() As Global.System.Drawing.Point
            Get
                Return CType(Me("locDocs"),Global.System.Drawing.Point)
            End Get
            Set
                Me("locDocs") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property locIlus() As Global.System.Drawing.Point
            Get
                Return CType(Me("locIlus"),Global.System.Drawing.Point)
            End Get
            Set
                Me("locIlus") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property locCifs() As Global.System.Drawing.Point
            Get
                Return CType(Me("locCifs"),Global.System.Drawing.Point)
            End Get
            Set
                Me("locCifs") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property locFics() As Global.System.Drawing.Point
            Get
                Return CType(Me("locFics"),Global.System.Drawing.Point)
            End Get
            Set
                Me("locFics") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property locCol() As Global.System.Drawing.Point
            Get
                Return CType(Me("locCol"),Global.System.Drawing.Point)
            End Get
            Set
                Me("locCol") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property locCli() As Global.System.Drawing.Point
            Get
                Return CType(Me("locCli"),Global.System.Drawing.Point)
            End Get
            Set
                Me("locCli") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property locAbr() As Global.System.Drawing.Point
            Get
                Return CType(Me("locAbr"),Global.System.Drawing.Point)
            End Get
            Set
                Me("locAbr") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property locAjudas() As Global.System.Drawing.Point
            Get
                Return CType(Me("locAjudas"),Global.System.Drawing.Point)
            End Get
            Set
                Me("locAjudas") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property locAmpliar() As Global.System.Drawing.Point
            Get
                Return CType(Me("locAmpliar"),Global.System.Drawing.Point)
            End Get
            Set
                Me("locAmpliar") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property locCon() As Global.System.Drawing.Point
            Get
                Return CType(Me("locCon"),Global.System.Drawing.Point)
            End Get
            Set
                Me("locCon") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property locExp() As Global.System.Drawing.Point
            Get
                Return CType(Me("locExp"),Global.System.Drawing.Point)
            End Get
            Set
                Me("locExp") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property locMDI() As Global.System.Drawing.Point
            Get
                Return CType(Me("locMDI"),Global.System.Drawing.Point)
            End Get
            Set
                Me("locMDI") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property locPrev() As Global.System.Drawing.Point
            Get
                Return CType(Me("locPrev"),Global.System.Drawing.Point)
            End Get
            Set
                Me("locPrev") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Window")>  _
        Public Property inicio_BackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("inicio_BackColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("inicio_BackColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("WindowText")>  _
        Public Property inicio_ForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("inicio_ForeColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("inicio_ForeColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Window")>  _
        Public Property rtfAbr_BackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("rtfAbr_BackColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("rtfAbr_BackColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("WindowText")>  _
        Public Property rtfAbr_ForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("rtfAbr_ForeColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("rtfAbr_ForeColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Window")>  _
        Public Property rtfCif_BackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("rtfCif_BackColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("rtfCif_BackColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("WindowText")>  _
        Public Property rtfCif_ForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("rtfCif_ForeColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("rtfCif_ForeColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Window")>  _
        Public Property rtfCli_BackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("rtfCli_BackColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("rtfCli_BackColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("WindowText")>  _
        Public Property rtfCli_ForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("rtfCli_ForeColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("rtfCli_ForeColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Window")>  _
        Public Property rtfCol_BackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("rtfCol_BackColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("rtfCol_BackColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("WindowText")>  _
        Public Property rtfCol_ForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("rtfCol_ForeColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("rtfCol_ForeColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Window")>  _
        Public Property rtfCon_BackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("rtfCon_BackColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("rtfCon_BackColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("WindowText")>  _
        Public Property rtfCon_ForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("rtfCon_ForeColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("rtfCon_ForeColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Window")>  _
        Public Property rtfDoc_BackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("rtfDoc_BackColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("rtfDoc_BackColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("WindowText")>  _
        Public Property rtfDoc_ForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("rtfDoc_ForeColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("rtfDoc_ForeColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Window")>  _
        Public Property rtfExp_BackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("rtfExp_BackColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("rtfExp_BackColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("WindowText")>  _
        Public Property rtfExp_ForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("rtfExp_ForeColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("rtfExp_ForeColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Window")>  _
        Public Property rtfFic_BackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("rtfFic_BackColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("rtfFic_BackColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("WindowText")>  _
        Public Property rtfFic_ForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("rtfFic_ForeColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("rtfFic_ForeColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Window")>  _
        Public Property rtfIlu_BackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("rtfIlu_BackColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("rtfIlu_BackColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("WindowText")>  _
        Public Property rtfIlu_ForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("rtfIlu_ForeColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("rtfIlu_ForeColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Window")>  _
        Public Property rtfPre_BackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("rtfPre_BackColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("rtfPre_BackColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("WindowText")>  _
        Public Property rtfPre_ForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("rtfPre_ForeColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("rtfPre_ForeColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("""000000000""")>  _
        Public Property moduloChecked() As String
            Get
                Return CType(Me("moduloChecked"),String)
            End Get
            Set
                Me("moduloChecked") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property myCheckFrmIni() As Boolean
            Get
                Return CType(Me("myCheckFrmIni"),Boolean)
            End Get
            Set
                Me("myCheckFrmIni") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Status_Visible() As Boolean
            Get
                Return CType(Me("Status_Visible"),Boolean)
            End Get
            Set
                Me("Status_Visible") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("922, 363")>  _
        Public Property sizeAbr() As Global.System.Drawing.Size
            Get
                Return CType(Me("sizeAbr"),Global.System.Drawing.Size)
            End Get
            Set
                Me("sizeAbr") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("480, 238")>  _
        Public Property sizeAjudas() As Global.System.Drawing.Size
            Get
                Return CType(Me("sizeAjudas"),Global.System.Drawing.Size)
            End Get
            Set
                Me("sizeAjudas") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("923, 380")>  _
        Public Property sizeAmpliar() As Global.System.Drawing.Size
            Get
                Return CType(Me("sizeAmpliar"),Global.System.Drawing.Size)
            End Get
            Set
                Me("sizeAmpliar") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("923, 380")>  _
        Public Property sizeCifs() As Global.System.Drawing.Size
            Get
                Return CType(Me("sizeCifs"),Global.System.Drawing.Size)
            End Get
            Set
                Me("sizeCifs") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1163, 570")>  _
        Public Property sizeCli() As Global.System.Drawing.Size
            Get
                Return CType(Me("sizeCli"),Global.System.Drawing.Size)
            End Get
            Set
                Me("sizeCli") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1038, 546")>  _
        Public Property sizeCon() As Global.System.Drawing.Size
            Get
                Return CType(Me("sizeCon"),Global.System.Drawing.Size)
            End Get
            Set
                Me("sizeCon") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("985, 380")>  _
        Public Property sizeDocs() As Global.System.Drawing.Size
            Get
                Return CType(Me("sizeDocs"),Global.System.Drawing.Size)
            End Get
            Set
                Me("sizeDocs") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("961, 389")>  _
        Public Property sizeExp() As Global.System.Drawing.Size
            Get
                Return CType(Me("sizeExp"),Global.System.Drawing.Size)
            End Get
            Set
                Me("sizeExp") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("923, 380")>  _
        Public Property sizeFics() As Global.System.Drawing.Size
            Get
                Return CType(Me("sizeFics"),Global.System.Drawing.Size)
            End Get
            Set
                Me("sizeFics") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("923, 380")>  _
        Public Property sizeIlus() As Global.System.Drawing.Size
            Get
                Return CType(Me("sizeIlus"),Global.System.Drawing.Size)
            End Get
            Set
                Me("sizeIlus") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1314, 698")>  _
        Public Property sizeMDI() As Global.System.Drawing.Size
            Get
                Return CType(Me("sizeMDI"),Global.System.Drawing.Size)
            End Get
            Set
                Me("sizeMDI") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("923, 380")>  _
        Public Property sizePrev() As Global.System.Drawing.Size
            Get
                Return CType(Me("sizePrev"),Global.System.Drawing.Size)
            End Get
            Set
                Me("sizePrev") = value
            End Set
        End Property
    End Class
End Namespace
