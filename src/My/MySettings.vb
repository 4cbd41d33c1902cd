' Gives the program one shared, typed store of user-scoped and application-scoped settings on top
' of the .NET ApplicationSettingsBase. The settings cover connection strings, service addresses,
' printer names, serial-port values, report titles, report grids and a SQL script. Every property
' reads and writes its value by name through the base class indexer, so all of them share the one
' synchronized instance held in defaultInstance. Code reaches that instance through My.Settings,
' which returns Default; in Windows Forms builds the first such call also hooks application
' shutdown so settings can be saved on exit. The Save override decides which values reach the
' settings provider, both for explicit calls and for that shutdown save.
Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "10.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        ''' <summary>
        ''' Built once when the class is first used and wrapped by Synchronized, so the indexer that
        ''' every property calls takes a lock, and threads reading or writing settings at the same
        ''' time do not interleave inside the base class. The wrapper is cast back to MySettings
        ''' because Synchronized is declared to return the base type.
        ''' </summary>
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    ''' <summary>
    ''' Set once the shutdown handler has been attached and never cleared, so the handler is
    ''' attached at most once per run no matter how often Default is read.
    ''' </summary>
    Private Shared addedHandler As Boolean

    ''' <summary>
    ''' Private object used only as the lock for attaching the handler, so no outside code can take
    ''' the same lock.
    ''' </summary>
    Private Shared addedHandlerLockObject As New Object

    ''' <summary>
    ''' Shutdown handler attached by Default; its sender and event arguments are not used.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        ' Checked when the application shuts down, not when the handler is attached, so a change
        ' to this flag during the run still decides whether the save happens. My.Settings.Save
        ' runs through the Save override below.
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        ''' <summary>
        ''' In Windows Forms builds the first read of this property also attaches AutoSaveSettings
        ''' to application shutdown.
        ''' </summary>
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               ' The first check, made without the lock, keeps the common case cheap: once the
               ' handler is attached, every later read of Default skips the lock entirely.
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        ' Checked again inside the lock because two threads may both pass the
                        ' outer test; without this second test both would attach AutoSaveSettings
                        ' and settings would be saved twice at shutdown.
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            ' Set only after AddHandler returns, so if attaching throws, the next
                            ' read of Default tries again.
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                ' Returns the same wrapped instance on every call; outside Windows Forms builds
                ' this is all the getter does.
                Return defaultInstance
            End Get
        End Property
        
        ''' <summary>
        ''' User-scoped, so a new value set here is written to the user's settings file by Save,
        ''' unlike the two read-only application-scoped connection strings further down whose
        ''' default text is the same.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=127.0.0.1,14330;Initial Catalog=LANVATEC;User ID=sa;Password=LanvaTec#1")>  _
        Public Property ConnectionString() As String
            Get
                ' The indexer finds the setting by this name, so the text must match the property
                ' name exactly; an unknown name raises SettingsPropertyNotFoundException. CType
                ' turns the returned Object back into a String, and Nothing stays Nothing.
                Return CType(Me("ConnectionString"),String)
            End Get
            Set
                ' Assigning through the indexer first raises SettingChanging, where a handler may
                ' cancel the change, and only then stores the value and raises PropertyChanged.
                ' The new value lives only in memory until Save runs.
                Me("ConnectionString") = value
            End Set
        End Property
        
        ''' <summary>
        ''' Base address of the GST e-invoice / e-way bill API (General_Class EInvoice* helpers). It points at
        ''' this machine, where stubs/EInvoiceApi answers.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:5050")>  _
        Public Property EInvoiceApiBase() As String
            Get
                Return CType(Me("EInvoiceApiBase"),String)
            End Get
            Set
                Me("EInvoiceApiBase") = value
            End Set
        End Property
        
        ''' <summary>
        ''' Where About > Update downloads the new program from. It points at this machine, where
        ''' stubs/UpdateServer answers.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:18080/exe/LanvaTec_New.exe")>  _
        Public Property UpdateDownloadUrl() As String
            Get
                Return CType(Me("UpdateDownloadUrl"),String)
            End Get
            Set
                Me("UpdateDownloadUrl") = value
            End Set
        End Property
        
        ''' <summary>
        ''' An empty default means no printer has been chosen yet. PRINTER2 to PRINTER5, SERVER,
        ''' DATATBASE and Daily_ReportTitle start empty in the same way.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property PRINTER1() As String
            Get
                Return CType(Me("PRINTER1"),String)
            End Get
            Set
                Me("PRINTER1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property PRINTER2() As String
            Get
                Return CType(Me("PRINTER2"),String)
            End Get
            Set
                Me("PRINTER2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property PRINTER3() As String
            Get
                Return CType(Me("PRINTER3"),String)
            End Get
            Set
                Me("PRINTER3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property PRINTER4() As String
            Get
                Return CType(Me("PRINTER4"),String)
            End Get
            Set
                Me("PRINTER4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property PRINTER5() As String
            Get
                Return CType(Me("PRINTER5"),String)
            End Get
            Set
                Me("PRINTER5") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SERVER() As String
            Get
                Return CType(Me("SERVER"),String)
            End Get
            Set
                Me("SERVER") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property DATATBASE() As String
            Get
                Return CType(Me("DATATBASE"),String)
            End Get
            Set
                Me("DATATBASE") = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as a String whose default is the text False, not a Boolean, so code reading it
        ''' compares text; any value assigned here is kept exactly as given.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Purchase_KeyDN() As String
            Get
                Return CType(Me("Purchase_KeyDN"),String)
            End Get
            Set
                Me("Purchase_KeyDN") = value
            End Set
        End Property
        
        ''' <summary>
        ''' Has no default value attribute, so this setting reads as Nothing until code assigns a
        ''' grid. The getter casts whatever is stored to DataGridView, which raises
        ''' InvalidCastException if anything else was put there. When Save runs, this value reaches
        ''' the provider only if its serialized form can be produced.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Daily_DGV() As Global.System.Windows.Forms.DataGridView
            Get
                Return CType(Me("Daily_DGV"),Global.System.Windows.Forms.DataGridView)
            End Get
            Set
                Me("Daily_DGV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Daily_ReportTitle() As String
            Get
                Return CType(Me("Daily_ReportTitle"),String)
            End Get
            Set
                Me("Daily_ReportTitle") = value
            End Set
        End Property
        
        ''' <summary>
        ''' Application-scoped and read-only: there is no setter, and the settings provider does not
        ''' write application-scoped values, so the value comes from the application's configuration
        ''' file or falls back to the default text. The SpecialSetting marker places it among the
        ''' connection strings of that file.
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=127.0.0.1,14330;Initial Catalog=LANVATEC;User ID=sa;Password=LanvaTec#1")>  _
        Public ReadOnly Property PETROLBUNK1920ConnectionString() As String
            Get
                Return CType(Me("PETROLBUNK1920ConnectionString"),String)
            End Get
        End Property
        
        ''' <summary>
        ''' The default literal holds two double-quote characters, so an untouched BaudRate reads as
        ''' that two-character text rather than an empty string. The value is kept as text, and
        ''' turning it into a number is left to the code that reads it.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("""""")>  _
        Public Property BaudRate() As String
            Get
                Return CType(Me("BaudRate"),String)
            End Get
            Set
                Me("BaudRate") = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same two-quote default as BaudRate, and likewise held as text rather than a number.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("""""")>  _
        Public Property Databits() As String
            Get
                Return CType(Me("Databits"),String)
            End Get
            Set
                Me("Databits") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "IF  EXISTS (SELECT * FROM sys.foreign_keys WHERE object_id = OBJECT_ID(N'[d" & _ 
            "bo].[FK_Sales_Body_Sales_Header]') AND parent_object_id = OBJECT_ID(N'[dbo].[Sal"& _ 
            "es_Body]'))" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ALTER TABLE [dbo].[Sales_Body] DROP CONSTRAINT [FK_Sales_Body_Sales_He"& _ 
            "ader]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "GO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "IF  EXISTS "& _ 
            "(SELECT * FROM sys.indexes WHERE object_id = OBJECT_ID(N'[dbo].[Sales_Header]') A"& _ 
            "ND name = N'PK_Sales_Header')" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ALTER TABLE [dbo].[Sales_Header] DROP CONSTRAINT [PK_Sales_Header]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "GO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "UPDATE SALES_"& _ 
            "HEADER SET SecretVNo=@OVNO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & ", VNO =@NVNO WHERE VNO=@OVNO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "UPDATE Sales_Body  SET VNO =@NVNO W"& _ 
            "HERE VNO=@OVNO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "UPDATE CASH_BODY SET Towardsvno =@NVNO WHERE Towardsvno  =@OVNO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "GO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ALT"& _ 
            "ER TABLE [dbo].[Sales_Header] ADD  CONSTRAINT [PK_Sales_Header] PRIMARY KEY CLUST"& _ 
            "ERED " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "[VNo] ASC" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & ")WITH (PAD_INDEX "& _ 
            " = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OF"& _ 
            "F, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "GO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ALTE"& _ 
            "R TABLE [dbo].[Sales_Body]  WITH CHECK ADD  CONSTRAINT [FK_Sales_Body_Sales_Head"& _ 
            "er] FOREIGN KEY([VNo])" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "REFERENCES [dbo].[Sales_Header] ([VNo])" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "GO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ALTER TABLE ["& _ 
            "dbo].[Sales_Body] CHECK CONSTRAINT [FK_Sales_Body_Sales_Header]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "GO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))>  _
        Public Property ChangeVNo() As String
            Get
                ' The getter returns the whole script as one string, GO lines included; GO is a
                ' batch separator that SQL Server tools act on, and the server itself does not
                ' accept it as a statement. Because the foreign key is re-added WITH CHECK, the
                ' server tests existing body rows against it, so a body row left pointing at a
                ' missing header number makes that step fail.
                Return CType(Me("ChangeVNo"),String)
            End Get
            Set
                Me("ChangeVNo") = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same two-quote text default as BaudRate, kept as a String.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("""""")>  _
        Public Property PortName() As String
            Get
                Return CType(Me("PortName"),String)
            End Get
            Set
                Me("PortName") = value
            End Set
        End Property
        
        ''' <summary>
        ''' This title and the other report-title and sheet settings below start as the two-quote
        ''' text, unlike Daily_ReportTitle, whose default is truly empty, so a test for an empty
        ''' title treats the two groups differently.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("""""")>  _
        Public Property Sales_ReportTitle() As String
            Get
                Return CType(Me("Sales_ReportTitle"),String)
            End Get
            Set
                Me("Sales_ReportTitle") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("""""")>  _
        Public Property Purchase_ReportTitle() As String
            Get
                Return CType(Me("Purchase_ReportTitle"),String)
            End Get
            Set
                Me("Purchase_ReportTitle") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("""""")>  _
        Public Property Account_ReportTitle() As String
            Get
                Return CType(Me("Account_ReportTitle"),String)
            End Get
            Set
                Me("Account_ReportTitle") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("""""")>  _
        Public Property Product_ReportTitle() As String
            Get
                Return CType(Me("Product_ReportTitle"),String)
            End Get
            Set
                Me("Product_ReportTitle") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("""""")>  _
        Public Property Profit_ReportTitle() As String
            Get
                Return CType(Me("Profit_ReportTitle"),String)
            End Get
            Set
                Me("Profit_ReportTitle") = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like Daily_DGV, each report grid setting has no default and reads as Nothing until a
        ''' grid is assigned; the Sales, Purchase, Account, Product, Profit, Final and Super grids
        ''' all follow this pattern.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sales_DGV() As Global.System.Windows.Forms.DataGridView
            Get
                Return CType(Me("Sales_DGV"),Global.System.Windows.Forms.DataGridView)
            End Get
            Set
                Me("Sales_DGV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Purchase_DGV() As Global.System.Windows.Forms.DataGridView
            Get
                Return CType(Me("Purchase_DGV"),Global.System.Windows.Forms.DataGridView)
            End Get
            Set
                Me("Purchase_DGV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Account_DGV() As Global.System.Windows.Forms.DataGridView
            Get
                Return CType(Me("Account_DGV"),Global.System.Windows.Forms.DataGridView)
            End Get
            Set
                Me("Account_DGV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product_DGV() As Global.System.Windows.Forms.DataGridView
            Get
                Return CType(Me("Product_DGV"),Global.System.Windows.Forms.DataGridView)
            End Get
            Set
                Me("Product_DGV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Profit_DGV() As Global.System.Windows.Forms.DataGridView
            Get
                Return CType(Me("Profit_DGV"),Global.System.Windows.Forms.DataGridView)
            End Get
            Set
                Me("Profit_DGV") = value
            End Set
        End Property
        
        ''' <summary>
        ''' Kept apart from Super_ReportTitle; each has its own entry under its own name.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("""""")>  _
        Public Property Super_ReportSheet() As String
            Get
                Return CType(Me("Super_ReportSheet"),String)
            End Get
            Set
                Me("Super_ReportSheet") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("""""")>  _
        Public Property Final_ReportTitle() As String
            Get
                Return CType(Me("Final_ReportTitle"),String)
            End Get
            Set
                Me("Final_ReportTitle") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Final_DGV() As Global.System.Windows.Forms.DataGridView
            Get
                Return CType(Me("Final_DGV"),Global.System.Windows.Forms.DataGridView)
            End Get
            Set
                Me("Final_DGV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("""""")>  _
        Public Property Super_ReportTitle() As String
            Get
                Return CType(Me("Super_ReportTitle"),String)
            End Get
            Set
                Me("Super_ReportTitle") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Super_DGV() As Global.System.Windows.Forms.DataGridView
            Get
                Return CType(Me("Super_DGV"),Global.System.Windows.Forms.DataGridView)
            End Get
            Set
                Me("Super_DGV") = value
            End Set
        End Property
        
        ''' <summary>
        ''' Read-only like PETROLBUNK1920ConnectionString: application-scoped with no setter, so
        ''' Save never writes it and its value can change only in the configuration file.
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=127.0.0.1,14330;Initial Catalog=LANVATEC;User ID=sa;Password=LanvaTec#1")>  _
        Public ReadOnly Property NORLAVIKConnectionString() As String
            Get
                Return CType(Me("NORLAVIKConnectionString"),String)
            End Get
        End Property

        ' The settings provider is handed only the settings set or read from the saved file that can be written (not a
        ' grid a report keeps in Super_DGV): the others keep their defaults.
        Public Overrides Sub Save()
            ' Collects the values to hold back from the provider; they are removed only after the
            ' loop, so the scan covers every setting before PropertyValues changes.
            Dim Unset As New Global.System.Collections.Generic.List(Of Global.System.Configuration.SettingsPropertyValue)
            For Each p As Global.System.Configuration.SettingsProperty In Me.Properties
                ' Reading through the indexer makes the base class load the settings if it has not
                ' done so yet, so PropertyValues has an entry for this name when it is used below.
                Dim current = Me(p.Name)
                Dim Written As Boolean = True
                Try
                    ' Asking for SerializedValue makes the base class serialize the current value;
                    ' a value that cannot be serialized throws here, and that is the test that
                    ' marks it as not written. The serialized text itself is not kept.
                    Dim Text = Me.PropertyValues(p.Name).SerializedValue
                Catch ex As Exception
                    Written = False
                End Try
                ' A value still on its default, never assigned and not loaded from the user's
                ' file, is held back along with any that failed to serialize. Example: with only
                ' PRINTER1 changed and a grid in Super_DGV that cannot be serialized, PRINTER1
                ' stays in, while Super_DGV and every untouched setting are held back.
                If Me.PropertyValues(p.Name).UsingDefaultValue OrElse Not Written Then Unset.Add(Me.PropertyValues(p.Name))
            Next
            ' Removing the entries means MyBase.Save hands the provider only the remaining values,
            ' so held-back settings are not written to the file.
            For Each v In Unset : Me.PropertyValues.Remove(v.Name) : Next
            Try
                MyBase.Save()
            Finally
                ' Runs even when the provider's save throws, putting every held-back value back so
                ' later reads keep returning the in-memory values, grids included.
                For Each v In Unset : Me.PropertyValues.Add(v) : Next
            End Try
        End Sub
    End Class
End Namespace

Namespace My
    
    ''' <summary>
    ''' HideModuleName lets callers write My.Settings without naming this module.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.LanvaTec.My.MySettings
            Get
                ' Returns Default, so every My.Settings access goes through the same synchronized
                ' instance and, in Windows Forms builds, through the one-time shutdown hook.
                Return Global.LanvaTec.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
