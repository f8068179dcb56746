Option Strict Off
Option Explicit On

Partial Public Class assetsdbDataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class assetsDataTable
        Inherits Global.System.Data.TypedTableBase(Of assetsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnpictureOne = New Global.System.Data.DataColumn("pictureOne", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpictureOne)
            Me.columnassetName = New Global.System.Data.DataColumn("assetName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnassetName)
            Me.columnpurchaseDate = New Global.System.Data.DataColumn("purchaseDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpurchaseDate)
            Me.columnpurchaseValue = New Global.System.Data.DataColumn("purchaseValue", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpurchaseValue)
            Me.columnpurchasedFrom = New Global.System.Data.DataColumn("purchasedFrom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpurchasedFrom)
            Me.columnmanufacturer = New Global.System.Data.DataColumn("manufacturer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmanufacturer)
            Me.columnmodel = New Global.System.Data.DataColumn("model", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmodel)
            Me.columnserialNum = New Global.System.Data.DataColumn("serialNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnserialNum)
            Me.columndescription = New Global.System.Data.DataColumn("description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescription)
            Me.columncondition = New Global.System.Data.DataColumn("condition", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncondition)
            Me.columnlocation = New Global.System.Data.DataColumn("location", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlocation)
            Me.columnquantity = New Global.System.Data.DataColumn("quantity", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnquantity)
            Me.columnpictureTwo = New Global.System.Data.DataColumn("pictureTwo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpictureTwo)
            Me.columnpictureThree = New Global.System.Data.DataColumn("pictureThree", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpictureThree)
            Me.columnpictureFour = New Global.System.Data.DataColumn("pictureFour", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpictureFour)
            Me.columnparentNode = New Global.System.Data.DataColumn("parentNode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnparentNode)
            Me.columncategory = New Global.System.Data.DataColumn("category", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncategory)
            Me.columntype = New Global.System.Data.DataColumn("type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntype)
            Me.columnreplaceCost = New Global.System.Data.DataColumn("replaceCost", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnreplaceCost)
            Me.columndateSold = New Global.System.Data.DataColumn("dateSold", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndateSold)
            Me.columnsoldTo = New Global.System.Data.DataColumn("soldTo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsoldTo)
            Me.columninsurer = New Global.System.Data.DataColumn("insurer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninsurer)
            Me.columnpolicyNumber = New Global.System.Data.DataColumn("policyNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpolicyNumber)
            Me.columninvoiceNumber = New Global.System.Data.DataColumn("invoiceNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninvoiceNumber)
            Me.columnsaleprice = New Global.System.Data.DataColumn("saleprice", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsaleprice)
            Me.columncolor = New Global.System.Data.DataColumn("color", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncolor)
            Me.columnyearadd = New Global.System.Data.DataColumn("yearadd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnyearadd)
            Me.columnnumMade = New Global.System.Data.DataColumn("numMade", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnumMade)
            Me.columnsizeadd = New Global.System.Data.DataColumn("sizeadd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsizeadd)
            Me.columndateAdded = New Global.System.Data.DataColumn("dateAdded", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndateAdded)
            Me.columnpictureFive = New Global.System.Data.DataColumn("pictureFive", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpictureFive)
            Me.columnpictureSix = New Global.System.Data.DataColumn("pictureSix", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpictureSix)
            Me.columnpictureSeven = New Global.System.Data.DataColumn("pictureSeven", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpictureSeven)
            Me.columnpictureEight = New Global.System.Data.DataColumn("pictureEight", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpictureEight)
            Me.columnpictureNine = New Global.System.Data.DataColumn("pictureNine", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpictureNine)
            Me.columnpictureTen = New Global.System.Data.DataColumn("pictureTen", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpictureTen)
            Me.columnpictureEleven = New Global.System.Data.DataColumn("pictureEleven", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpictureEleven)
            Me.columnpictureTwelve = New Global.System.Data.DataColumn("pictureTwelve", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpictureTwelve)
            Me.columnpictureThirteen = New Global.System.Data.DataColumn("pictureThirteen", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpictureThirteen)
            Me.columnpictureFourteen = New Global.System.Data.DataColumn("pictureFourteen", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpictureFourteen)
            Me.columnpictureFifteen = New Global.System.Data.DataColumn("pictureFifteen", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpictureFifteen)
            Me.columnpictureOneDesc = New Global.System.Data.DataColumn("pictureOneDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpictureOneDesc)
            Me.columnpictureTwoDesc = New Global.System.Data.DataColumn("pictureTwoDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpictureTwoDesc)
            Me.columnpictureThreeDesc = New Global.System.Data.DataColumn("pictureThreeDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpictureThreeDesc)
            Me.columnpictureFourDesc = New Global.System.Data.DataColumn("pictureFourDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpictureFourDesc)
            Me.columnpictureFiveDesc = New Global.System.Data.DataColumn("pictureFiveDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpictureFiveDesc)
            Me.columnpictureSixDesc = New Global.System.Data.DataColumn("pictureSixDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpictureSixDesc)
            Me.columnpictureSevenDesc = New Global.System.Data.DataColumn("pictureSevenDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpictureSevenDesc)
            Me.columnpictureEightDesc = New Global.System.Data.DataColumn("pictureEightDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpictureEightDesc)
            Me.columnpictureNineDesc = New Global.System.Data.DataColumn("pictureNineDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpictureNineDesc)
            Me.columnpictureTenDesc = New Global.System.Data.DataColumn("pictureTenDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpictureTenDesc)
            Me.columnpictureElevenDesc = New Global.System.Data.DataColumn("pictureElevenDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpictureElevenDesc)
            Me.columnpictureTwelveDesc = New Global.System.Data.DataColumn("pictureTwelveDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpictureTwelveDesc)
            Me.columnpictureThirteenDesc = New Global.System.Data.DataColumn("pictureThirteenDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpictureThirteenDesc)
            Me.columnpictureFourteenDesc = New Global.System.Data.DataColumn("pictureFourteenDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpictureFourteenDesc)
            Me.columnpictureFifteenDesc = New Global.System.Data.DataColumn("pictureFifteenDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpictureFifteenDesc)
            Me.columnicon = New Global.System.Data.DataColumn("icon", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnicon)
            Me.columnpictureOne.MaxLength = 536870910
            Me.columnassetName.MaxLength = 536870910
            Me.columnpurchaseDate.MaxLength = 536870910
            Me.columnpurchaseValue.MaxLength = 536870910
            Me.columnpurchasedFrom.MaxLength = 536870910
            Me.columnmanufacturer.MaxLength = 536870910
            Me.columnmodel.MaxLength = 536870910
            Me.columnserialNum.MaxLength = 536870910
            Me.columndescription.MaxLength = 536870910
            Me.columncondition.MaxLength = 536870910
            Me.columnlocation.MaxLength = 536870910
            Me.columnquantity.MaxLength = 536870910
            Me.columnpictureTwo.MaxLength = 536870910
            Me.columnpictureThree.MaxLength = 536870910
            Me.columnpictureFour.MaxLength = 536870910
            Me.columnparentNode.MaxLength = 536870910
            Me.columncategory.MaxLength = 536870910
            Me.columntype.MaxLength = 536870910
            Me.columnreplaceCost.MaxLength = 536870910
            Me.columndateSold.MaxLength = 536870910
            Me.columnsoldTo.MaxLength = 536870910
            Me.columninsurer.MaxLength = 536870910
            Me.columnpolicyNumber.MaxLength = 536870910
            Me.columninvoiceNumber.MaxLength = 536870910
            Me.columnsaleprice.MaxLength = 536870910
            Me.columncolor.MaxLength = 536870910
            Me.columnyearadd.MaxLength = 536870910
            Me.columnnumMade.MaxLength = 536870910
            Me.columnsizeadd.MaxLength = 536870910
            Me.columndateAdded.MaxLength = 536870910
            Me.columnpictureFive.MaxLength = 536870910
            Me.columnpictureSix.MaxLength = 536870910
            Me.columnpictureSeven.MaxLength = 536870910
            Me.columnpictureEight.MaxLength = 536870910
            Me.columnpictureNine.MaxLength = 536870910
            Me.columnpictureTen.MaxLength = 536870910
            Me.columnpictureEleven.MaxLength = 536870910
            Me.columnpictureTwelve.MaxLength = 536870910
            Me.columnpictureThirteen.MaxLength = 536870910
            Me.columnpictureFourteen.MaxLength = 536870910
            Me.columnpictureFifteen.MaxLength = 536870910
            Me.columnpictureOneDesc.MaxLength = 536870910
            Me.columnpictureTwoDesc.MaxLength = 536870910
            Me.columnpictureThreeDesc.MaxLength = 536870910
            Me.columnpictureFourDesc.MaxLength = 536870910
            Me.columnpictureFiveDesc.MaxLength = 536870910
            Me.columnpictureSixDesc.MaxLength = 536870910
            Me.columnpictureSevenDesc.MaxLength = 536870910
            Me.columnpictureEightDesc.MaxLength = 536870910
            Me.columnpictureNineDesc.MaxLength = 536870910
            Me.columnpictureTenDesc.MaxLength = 536870910
            Me.columnpictureElevenDesc.MaxLength = 536870910
            Me.columnpictureTwelveDesc.MaxLength = 536870910
            Me.columnpictureThirteenDesc.MaxLength = 536870910
            Me.columnpictureFourteenDesc.MaxLength = 536870910
            Me.columnpictureFifteenDesc.MaxLength = 536870910
            Me.columnicon.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewassetsRow() As assetsRow
            Return CType(Me.NewRow,assetsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New assetsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(assetsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent assetsRowChanged(Me, New assetsRowChangeEvent(CType(e.Row,assetsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent assetsRowChanging(Me, New assetsRowChangeEvent(CType(e.Row,assetsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent assetsRowDeleted(Me, New assetsRowChangeEvent(CType(e.Row,assetsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent assetsRowDeleting(Me, New assetsRowChangeEvent(CType(e.Row,assetsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveassetsRow(ByVal row As assetsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As assetsdbDataSet1 = New assetsdbDataSet1()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "assetsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class categoriesDataTable
        Inherits Global.System.Data.TypedTableBase(Of categoriesRow)
        
        Private columncategoryName As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "categories"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property categoryNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncategoryName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As categoriesRow
            Get
                Return CType(Me.Rows(index),categoriesRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event categoriesRowChanging As categoriesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event categoriesRowChanged As categoriesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event categoriesRowDeleting As categoriesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event categoriesRowDeleted As categoriesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddcategoriesRow(ByVal row As categoriesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddcategoriesRow(ByVal categoryName As String) As categoriesRow
            Dim rowcategoriesRow As categoriesRow = CType(Me.NewRow,categoriesRow)
            Dim columnValuesArray() As Object = New Object() {categoryName}
            rowcategoriesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowcategoriesRow)
            Return rowcategoriesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindBycategoryName(ByVal categoryName As String) As categoriesRow
            Return CType(Me.Rows.Find(New Object() {categoryName}),categoriesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As categoriesDataTable = CType(MyBase.Clone,categoriesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New categoriesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columncategoryName = MyBase.Columns("categoryName")
        End Sub
        
    End Class
    
End Class
