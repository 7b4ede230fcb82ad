' Defines the types a client uses to call a remote names service over SOAP and to receive its
' asynchronous results. SearchSetting, Biostatus and Scope are data classes that XmlSerializer
' turns into XML elements in one fixed XML namespace; a Scope holds an array of Biostatus objects,
' so the two are serialized as a nested tree. Each CompletedEventArgs class carries the outcome of
' one asynchronous operation: a results array, an error, a cancelled flag and the caller's state
' object. Result first checks for failure or cancellation and only then casts the first array
' element to the operation's return type. None of these classes share state.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace NamesWebService
    
    ''' <summary>
    ''' Describes one search criterion. XmlTypeAttribute places the serialized type in the service's
    ''' XML namespace, and the element and type names must match what the service expects.
    ''' DebuggerStepThrough makes the debugger step over these accessors. DesignerCategory("code")
    ''' makes the designer open the class as code, not as a component. Serializable also permits
    ''' binary serialization of the same fields.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService")>  _
    Public Class SearchSetting
        
        ''' <summary>
        ''' Backing field for SearchField. Strings start as Nothing, and XmlSerializer leaves out
        ''' null string members when it writes the element.
        ''' </summary>
        Private searchFieldField As String
        
        ''' <summary>
        ''' SearchText1 and SearchText2 are independent slots. Nothing here requires SearchText2 to
        ''' be set when IsRangeSearch is True, or to be empty when it is False; such rules are left
        ''' to the caller and the service.
        ''' </summary>
        Private searchText1Field As String
        
        Private searchText2Field As String
        
        ''' <summary>
        ''' Both Boolean flags default to False and are always serialized, because a value type has
        ''' no null state to omit.
        ''' </summary>
        Private isRangeSearchField As Boolean
        
        Private wholeWordField As Boolean
        
        ''' <summary>
        ''' Each property is a plain get/set over its field, with no validation or trimming.
        ''' XmlSerializer reads and writes the public read/write properties, not the private fields.
        ''' With no XmlElement attribute, each element is named after its property, so renaming a
        ''' property changes the wire format.
        ''' </summary>
        Public Property SearchField() As String
            Get
                Return Me.searchFieldField
            End Get
            Set
                Me.searchFieldField = value
            End Set
        End Property
        
        Public Property SearchText1() As String
            Get
                Return Me.searchText1Field
            End Get
            Set
                Me.searchText1Field = value
            End Set
        End Property
        
        Public Property SearchText2() As String
            Get
                Return Me.searchText2Field
            End Get
            Set
                Me.searchText2Field = value
            End Set
        End Property
        
        Public Property IsRangeSearch() As Boolean
            Get
                Return Me.isRangeSearchField
            End Get
            Set
                Me.isRangeSearchField = value
            End Set
        End Property
        
        Public Property WholeWord() As Boolean
            Get
                Return Me.wholeWordField
            End Get
            Set
                Me.wholeWordField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds one biostatus entry as four free strings. They are stored exactly as given, and none
    ''' of them is checked against a list of allowed values. XmlTypeAttribute ties the type to the
    ''' same XML namespace as SearchSetting, so instances can sit inside a Scope element.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService")>  _
    Public Class Biostatus
        
        ''' <summary>
        ''' All four backing fields start as Nothing, and any of them may stay unset when a
        ''' Biostatus is serialized.
        ''' </summary>
        Private originField As String
        
        Private occurrenceField As String
        
        Private regionNameField As String
        
        Private regionSchemaField As String
        
        ''' <summary>
        ''' Plain wrapper over originField. Setting it to Nothing removes the element from the
        ''' serialized output instead of writing an empty one.
        ''' </summary>
        Public Property Origin() As String
            Get
                Return Me.originField
            End Get
            Set
                Me.originField = value
            End Set
        End Property
        
        Public Property Occurrence() As String
            Get
                Return Me.occurrenceField
            End Get
            Set
                Me.occurrenceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' RegionName and RegionSchema are separate strings. No code here checks that they are set
        ''' together or belong together.
        ''' </summary>
        Public Property RegionName() As String
            Get
                Return Me.regionNameField
            End Get
            Set
                Me.regionNameField = value
            End Set
        End Property
        
        Public Property RegionSchema() As String
            Get
                Return Me.regionSchemaField
            End Get
            Set
                Me.regionSchemaField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Groups the filters that limit a query: three string arrays, an array of Biostatus objects
    ''' and one Boolean flag. XmlSerializer writes each array as a wrapper element with one child
    ''' element per item. A Nothing array is left out altogether, while an empty array is written as
    ''' an empty wrapper element.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService")>  _
    Public Class Scope
        
        ''' <summary>
        ''' Arrays are reference types, so each setter stores the caller's array itself, not a copy.
        ''' Changing an element of that array afterwards also changes what this Scope serializes.
        ''' </summary>
        Private dataSourcesField() As String
        
        Private hierarchiesField() As String
        
        Private ranksField() As String
        
        ''' <summary>
        ''' Each element is serialized as a nested Biostatus element using the attributes on that
        ''' class. A Nothing entry inside the array is written as an element marked nil rather than
        ''' skipped.
        ''' </summary>
        Private biostatusesField() As Biostatus
        
        ''' <summary>
        ''' Defaults to False, so a new Scope serializes with this flag False unless it is set
        ''' explicitly.
        ''' </summary>
        Private lCRPrefferedNameField As Boolean
        
        ''' <summary>
        ''' Same plain wrapper pattern as the other data classes. No setter checks for duplicates,
        ''' empty strings or null entries, so the array is sent as given.
        ''' </summary>
        Public Property DataSources() As String()
            Get
                Return Me.dataSourcesField
            End Get
            Set
                Me.dataSourcesField = value
            End Set
        End Property
        
        Public Property Hierarchies() As String()
            Get
                Return Me.hierarchiesField
            End Get
            Set
                Me.hierarchiesField = value
            End Set
        End Property
        
        Public Property Ranks() As String()
            Get
                Return Me.ranksField
            End Get
            Set
                Me.ranksField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter returns the stored array, so a caller can change an element in place without
        ''' calling the setter.
        ''' </summary>
        Public Property Biostatuses() As Biostatus()
            Get
                Return Me.biostatusesField
            End Get
            Set
                Me.biostatusesField = value
            End Set
        End Property
        
        Public Property LCRPrefferedName() As Boolean
            Get
                Return Me.lCRPrefferedNameField
            End Get
            Set
                Me.lCRPrefferedNameField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Event data for a finished asynchronous call. Every CompletedEventArgs class in this file
    ''' follows the same pattern and differs only in the type Result casts to. The base class holds
    ''' the error, the cancelled flag and the caller's userState; this class adds only the raw
    ''' results array.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetNameByKeyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the values returned by the operation. Only element 0 is ever read; any further
        ''' elements are ignored.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend restricts construction to the same assembly. The arguments go straight to
        ''' AsyncCompletedEventArgs, and the results array is kept by reference without being copied
        ''' or checked.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Result is the only typed way to read the returned value.
        ''' </summary>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Must come before the cast. If the operation was cancelled, this throws
                ' InvalidOperationException; if it failed, it throws TargetInvocationException
                ' wrapping Error. A failed call therefore never reaches results(0), which is often
                ' Nothing or empty in that case.
                Me.RaiseExceptionIfNecessary
                ' If results is Nothing this throws NullReferenceException, and if it is empty it
                ' throws IndexOutOfRangeException. An element of another type gives
                ' InvalidCastException. A Nothing element is returned as a Nothing XmlNode.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same pattern as the key lookup above. Result yields the XmlNode in results(0) once the error
    ''' and cancellation checks pass.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetNameByFullNameCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Reading Result on a failed or cancelled operation throws. A handler should check Error
        ''' and Cancelled first if it wants to avoid the exception.
        ''' </summary>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for an operation whose result is a Boolean.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RegisterUsageCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' CType on Object uses Visual Basic conversion rules, so a Nothing element becomes
                ' False rather than raising an error. A boxed Boolean passes through unchanged.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Boolean result, read the same way. A cancelled or failed call throws from Result instead of
    ''' returning False.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class IsAliveCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' As above, a Nothing in results(0) reads as False, so False alone does not show
                ' whether a value was returned.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Boolean completion data, following the same shared pattern.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LoginCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Result is False when results(0) is False or Nothing. An error or cancellation
                ' raises an exception before this point.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for an operation that returns a string array.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSearchableCategoriesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String()
            Get
                Me.RaiseExceptionIfNecessary
                ' Casting to String() checks the runtime type. A Nothing element returns Nothing,
                ' and an array of another element type throws InvalidCastException. The returned
                ' array is the one held in results, not a copy.
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String array result, read the same way as the categories above.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSearchableFieldsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Callers should allow for a Nothing return as well as an empty array, because the cast
        ''' passes Nothing through unchanged.
        ''' </summary>
        Public ReadOnly Property Result() As String()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' XmlNode result. The returned node is whatever object was placed in results(0).
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SelectRecordDataSetCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The cast neither parses nor validates the node; any XmlNode subtype is accepted as it
        ''' is.
        ''' </summary>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String array result for a key query.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SelectRecordKeysCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Element order in the returned array is whatever the results array holds; nothing here
        ''' sorts it or removes duplicates.
        ''' </summary>
        Public ReadOnly Property Result() As String()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for an operation whose result is a count of type Long.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SelectRecordCountCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Long
            Get
                Me.RaiseExceptionIfNecessary
                ' Visual Basic conversion turns a Nothing element into 0. A boxed Integer is
                ' widened to Long rather than raising InvalidCastException.
                Return CType(Me.results(0),Long)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' XmlNode result, following the same shared pattern.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SearchCategoryDataSetCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                Me.RaiseExceptionIfNecessary
                ' A successful operation whose results(0) is Nothing gives a Nothing node, so
                ' callers must check before using it.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Long count result, read the same way as SelectRecordCount.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SearchCategoryCountCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Long
            Get
                Me.RaiseExceptionIfNecessary
                ' A 0 return can mean either an actual zero or a Nothing element in results(0).
                Return CType(Me.results(0),Long)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String array result for a category key query.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SearchCategoryKeysCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Throws from RaiseExceptionIfNecessary on error or cancellation; otherwise returns
        ''' results(0) as a string array.
        ''' </summary>
        Public ReadOnly Property Result() As String()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' XmlNode result for a single related record.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SelectParentOfRecordCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                Me.RaiseExceptionIfNecessary
                ' An element that is not an XmlNode, such as a string, throws InvalidCastException
                ' here and is not converted.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' XmlNode result, with the same pattern and cast as the class above.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SelectChildrenOfRecordCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' XmlNode result, read in the same way.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SelectChangedRecordsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' XmlNode result for a query over all records.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SelectAllRecordsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Result runs the error and cancellation check every time it is read, not once, so each
        ''' read of a failed result throws again.
        ''' </summary>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Count result typed as Integer, unlike the Long counts above.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SelectAllRecordsCountCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' CType to Integer goes through Visual Basic conversion. A boxed Long within
                ' Integer range converts, a larger one throws OverflowException, and Nothing gives
                ' 0. For example, a boxed Long of 5 reads as 5.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String array result for a new-record query.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SelectNewRecordsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' XmlNode result for a single record lookup.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SelectDeprecatedRecordCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String array result. The same pattern repeats for every lookup list that follows.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SelectDataSourcesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String array result. An empty list and a Nothing return are both possible and must be
    ''' handled separately.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SelectRanksCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String array result. The values are passed through as strings with no check against
    ''' Biostatus fields.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SelectBioStatusOriginsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String array result, following the same shared pattern.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SelectBioStatusOccurrencesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String array result, read in the same way.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SelectBioStatusRegionsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String array result, read in the same way.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SelectBioStatusSchemasCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Last completion class, with a string array result. Adding another operation would follow
    ''' this same shape: a results field, a Friend constructor, and a Result property that checks
    ''' for errors before casting element 0.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SelectSupportedSchemasCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String()
            Get
                Me.RaiseExceptionIfNecessary
                ' As in every class here, the error and cancellation check runs before the cast,
                ' and a Nothing element passes through as a Nothing array.
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
End Namespace
