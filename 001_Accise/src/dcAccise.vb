Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Reflection

''' <summary>
''' LINQ to SQL context over the company database, in the style of dbLibreriaDataContext. Only
''' the stored procedures the modules call are mapped; their rows are read into tmpMovimenti,
''' whose Column attributes name the result columns.
''' The procedures belong to the program's SQL scripts and declare these parameters:
''' <list type="bullet">
''' <item>dbo.spAccise @DataInizio datetime, @DataFine datetime, @Tipo char(1)</item>
''' <item>dbo.spCalcoloAccisa @Data datetime, @SiglaCEE nvarchar(2), @CodArt nvarchar(50),
''' @Quantita decimal(18,6), @Importo decimal(18,2) OUTPUT</item>
''' <item>dbo.spRigheDocumento @Tipo nvarchar(1), @Anno smallint, @Serie nvarchar(3), @Numero int</item>
''' <item>dbo.spAcciseOli @DataInizio datetime, @DataFine datetime (rows as tmpMovimentoB)</item>
''' </list>
''' </summary>
Public Class dcAccise
    Inherits System.Data.Linq.DataContext

    Private Shared mappingSource As MappingSource = New AttributeMappingSource()

    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Movimenti del periodo letti dai documenti del gestionale.
    ''' </summary>
    <FunctionAttribute(Name:="dbo.spAccise")> _
    Public Function spAccise(<ParameterAttribute(Name:="DataInizio", DbType:="DateTime")> ByVal DataInizio As Date, _
                             <ParameterAttribute(Name:="DataFine", DbType:="DateTime")> ByVal DataFine As Date, _
                             <ParameterAttribute(Name:="Tipo", DbType:="Char(1)")> ByVal Tipo As Char) As ISingleResult(Of tmpMovimenti)
        Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod, MethodInfo), DataInizio, DataFine, Tipo)
        Return CType(result.ReturnValue, ISingleResult(Of tmpMovimenti))
    End Function

    ''' <summary>
    ''' Accisa dovuta per la quantità di un articolo spedito in uno stato alla data indicata,
    ''' restituita nel parametro di uscita Importo.
    ''' </summary>
    <FunctionAttribute(Name:="dbo.spCalcoloAccisa")> _
    Public Function spCalcoloAccisa(<ParameterAttribute(Name:="Data", DbType:="DateTime")> ByVal Data As Date, _
                                    <ParameterAttribute(Name:="SiglaCEE", DbType:="NVarChar(2)")> ByVal SiglaCEE As String, _
                                    <ParameterAttribute(Name:="CodArt", DbType:="NVarChar(50)")> ByVal CodArt As String, _
                                    <ParameterAttribute(Name:="Quantita", DbType:="Decimal(18,6)")> ByVal Quantita As Decimal, _
                                    <ParameterAttribute(Name:="Importo", DbType:="Decimal(18,2)")> ByRef Importo As Nullable(Of Decimal)) As Integer
        Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod, MethodInfo), Data, SiglaCEE, CodArt, Quantita, Importo)
        Importo = CType(result.GetParameterValue(4), Nullable(Of Decimal))
        Return CType(result.ReturnValue, Integer)
    End Function

    ''' <summary>
    ''' Righe di un documento del gestionale, con i dati di accisa dei loro articoli.
    ''' </summary>
    <FunctionAttribute(Name:="dbo.spRigheDocumento")> _
    Public Function spRigheDocumento(<ParameterAttribute(Name:="Tipo", DbType:="NVarChar(1)")> ByVal Tipo As String, _
                                     <ParameterAttribute(Name:="Anno", DbType:="SmallInt")> ByVal Anno As Short, _
                                     <ParameterAttribute(Name:="Serie", DbType:="NVarChar(3)")> ByVal Serie As String, _
                                     <ParameterAttribute(Name:="Numero", DbType:="Int")> ByVal Numero As Integer) As ISingleResult(Of tmpMovimenti)
        Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod, MethodInfo), Tipo, Anno, Serie, Numero)
        Return CType(result.ReturnValue, ISingleResult(Of tmpMovimenti))
    End Function

    ''' <summary>
    ''' Movimenti di prodotti energetici del periodo letti dai documenti del gestionale.
    ''' </summary>
    <FunctionAttribute(Name:="dbo.spAcciseOli")> _
    Public Function spAcciseOli(<ParameterAttribute(Name:="DataInizio", DbType:="DateTime")> ByVal DataInizio As Date, _
                                <ParameterAttribute(Name:="DataFine", DbType:="DateTime")> ByVal DataFine As Date) As ISingleResult(Of tmpMovimentoB)
        Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod, MethodInfo), DataInizio, DataFine)
        Return CType(result.ReturnValue, ISingleResult(Of tmpMovimentoB))
    End Function

End Class
