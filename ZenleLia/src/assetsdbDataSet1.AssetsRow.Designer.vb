Option Strict Off
Option Explicit On

Partial Public Class assetsdbDataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class assetsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property model() As String
            Get
                Try 
                    Return CType(Me(Me.tableassets.modelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'model' in table 'assets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableassets.modelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property serialNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableassets.serialNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'serialNum' in table 'assets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableassets.serialNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property description() As String
            Get
                Try 
                    Return CType(Me(Me.tableassets.descriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'description' in table 'assets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableassets.descriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property condition() As String
            Get
                Try 
                    Return CType(Me(Me.tableassets.conditionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'condition' in table 'assets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableassets.conditionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property location() As String
            Get
                Try 
                    Return CType(Me(Me.tableassets.locationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'location' in table 'assets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableassets.locationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property quantity() As String
            Get
                Try 
                    Return CType(Me(Me.tableassets.quantityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'quantity' in table 'assets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableassets.quantityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pictureTwo() As String
            Get
                Try 
                    Return CType(Me(Me.tableassets.pictureTwoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pictureTwo' in table 'assets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableassets.pictureTwoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pictureThree() As String
            Get
                Try 
                    Return CType(Me(Me.tableassets.pictureThreeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pictureThree' in table 'assets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableassets.pictureThreeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pictureFour() As String
            Get
                Try 
                    Return CType(Me(Me.tableassets.pictureFourColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pictureFour' in table 'assets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableassets.pictureFourColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property parentNode() As String
            Get
                Try 
                    Return CType(Me(Me.tableassets.parentNodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'parentNode' in table 'assets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableassets.parentNodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property category() As String
            Get
                Try 
                    Return CType(Me(Me.tableassets.categoryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'category' in table 'assets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableassets.categoryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property type() As String
            Get
                Try 
                    Return CType(Me(Me.tableassets.typeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'type' in table 'assets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableassets.typeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property replaceCost() As String
            Get
                Try 
                    Return CType(Me(Me.tableassets.replaceCostColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'replaceCost' in table 'assets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableassets.replaceCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dateSold() As String
            Get
                Try 
                    Return CType(Me(Me.tableassets.dateSoldColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dateSold' in table 'assets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableassets.dateSoldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property soldTo() As String
            Get
                Try 
                    Return CType(Me(Me.tableassets.soldToColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'soldTo' in table 'assets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableassets.soldToColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property insurer() As String
            Get
                Try 
                    Return CType(Me(Me.tableassets.insurerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'insurer' in table 'assets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableassets.insurerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property policyNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tableassets.policyNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'policyNumber' in table 'assets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableassets.policyNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property invoiceNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tableassets.invoiceNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'invoiceNumber' in table 'assets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableassets.invoiceNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property saleprice() As String
            Get
                Try 
                    Return CType(Me(Me.tableassets.salepriceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'saleprice' in table 'assets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableassets.salepriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property color() As String
            Get
                Try 
                    Return CType(Me(Me.tableassets.colorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'color' in table 'assets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableassets.colorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property yearadd() As String
            Get
                Try 
                    Return CType(Me(Me.tableassets.yearaddColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'yearadd' in table 'assets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableassets.yearaddColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property numMade() As String
            Get
                Try 
                    Return CType(Me(Me.tableassets.numMadeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'numMade' in table 'assets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableassets.numMadeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sizeadd() As String
            Get
                Try 
                    Return CType(Me(Me.tableassets.sizeaddColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sizeadd' in table 'assets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableassets.sizeaddColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dateAdded() As String
            Get
                Try 
                    Return CType(Me(Me.tableassets.dateAddedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dateAdded' in table 'assets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableassets.dateAddedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pictureFive() As String
            Get
                Try 
                    Return CType(Me(Me.tableassets.pictureFiveColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pictureFive' in table 'assets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableassets.pictureFiveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pictureSix() As String
            Get
                Try 
                    Return CType(Me(Me.tableassets.pictureSixColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pictureSix' in table 'assets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableassets.pictureSixColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pictureSeven() As String
            Get
                Try 
                    Return CType(Me(Me.tableassets.pictureSevenColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pictureSeven' in table 'assets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableassets.pictureSevenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pictureEight() As String
            Get
                Try 
                    Return CType(Me(Me.tableassets.pictureEightColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pictureEight' in table 'assets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableassets.pictureEightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pictureNine() As String
            Get
                Try 
                    Return CType(Me(Me.tableassets.pictureNineColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pictureNine' in table 'assets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableassets.pictureNineColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pictureTen() As String
            Get
                Try 
                    Return CType(Me(Me.tableassets.pictureTenColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pictureTen' in table 'assets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableassets.pictureTenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pictureEleven() As String
            Get
                Try 
                    Return CType(Me(Me.tableassets.pictureElevenColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pictureEleven' in table 'assets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableassets.pictureElevenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pictureTwelve() As String
            Get
                Try 
                    Return CType(Me(Me.tableassets.pictureTwelveColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pictureTwelve' in table 'assets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableassets.pictureTwelveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pictureThirteen() As String
            Get
                Try 
                    Return CType(Me(Me.tableassets.pictureThirteenColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pictureThirteen' in table 'assets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableassets.pictureThirteenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pictureFourteen() As String
            Get
                Try 
                    Return CType(Me(Me.tableassets.pictureFourteenColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pictureFourteen' in table 'assets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableassets.pictureFourteenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pictureFifteen() As String
            Get
                Try 
                    Return CType(Me(Me.tableassets.pictureFifteenColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pictureFifteen' in table 'assets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableassets.pictureFifteenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pictureOneDesc() As String
            Get
                Try 
                    Return CType(Me(Me.tableassets.pictureOneDescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pictureOneDesc' in table 'assets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableassets.pictureOneDescColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pictureTwoDesc() As String
            Get
                Try 
                    Return CType(Me(Me.tableassets.pictureTwoDescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pictureTwoDesc' in table 'assets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableassets.pictureTwoDescColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pictureThreeDesc() As String
            Get
                Try 
                    Return CType(Me(Me.tableassets.pictureThreeDescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pictureThreeDesc' in table 'assets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableassets.pictureThreeDescColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pictureFourDesc() As String
            Get
                Try 
                    Return CType(Me(Me.tableassets.pictureFourDescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pictureFourDesc' in table 'assets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableassets.pictureFourDescColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pictureFiveDesc() As String
            Get
                Try 
                    Return CType(Me(Me.tableassets.pictureFiveDescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pictureFiveDesc' in table 'assets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableassets.pictureFiveDescColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
