Namespace DF_TravailTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class tbl_WorkLignesTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.OleDb.OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As Global.System.Data.OleDb.OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "tbl_WorkLignes"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM `tbl_WorkLignes` WHERE ((`lCompteur` = ?))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_lCompteur", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "lCompteur", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `tbl_WorkLignes` (`lOrdreSaisie`, `iNumero1`, `iNumeroVar`, `iNumero"& _ 
                "2`, `iTypeLigne`, `tReference`, `bDescriptionArticle`, `mLibelle`, `iGamme`, `iC"& _ 
                "ouleur`, `iTypeDim`, `iDimension1`, `iDimension2`, `sQuantite`, `sPrix`, `sPrixA"& _ 
                "vecOptions`, `sPrixOptNonIncl`, `sPrixImpose`, `bNonRemisable`, `sPrixNet`, `sPr"& _ 
                "ixAvecOptionsNet`, `sPrixOptNonInclNet`, `sPrixImposeNet`, `iGammePere`, `iFamil"& _ 
                "lePere`, `iMatierePere`, `iTypeDimPere`, `iDim1Pere`, `iDim2Pere`, `tDessin`, `i"& _ 
                "ImprDev`, `tCommentaire`, `bImprimerApres`, `oCodeRegroupement`, `binVLX`, `bNum"& _ 
                "eroter`, `dDatePriseMesure`, `dDateConfirmation`) VALUES (?, ?, ?, ?, ?, ?, ?, ?"& _ 
                ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, "& _ 
                "?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("lOrdreSaisie", Global.System.Data.OleDb.OleDbType.[Integer], 0, "lOrdreSaisie"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iNumero1", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iNumero1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iNumeroVar", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iNumeroVar"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iNumero2", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iNumero2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iTypeLigne", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iTypeLigne"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tReference", Global.System.Data.OleDb.OleDbType.WChar, 0, "tReference"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("bDescriptionArticle", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "bDescriptionArticle"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("mLibelle", Global.System.Data.OleDb.OleDbType.WChar, 0, "mLibelle"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iGamme", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iGamme"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iCouleur", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iCouleur"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iTypeDim", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iTypeDim"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iDimension1", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iDimension1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iDimension2", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iDimension2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sQuantite", Global.System.Data.OleDb.OleDbType.[Single], 0, "sQuantite"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sPrix", Global.System.Data.OleDb.OleDbType.[Single], 0, "sPrix"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sPrixAvecOptions", Global.System.Data.OleDb.OleDbType.[Single], 0, "sPrixAvecOptions"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sPrixOptNonIncl", Global.System.Data.OleDb.OleDbType.[Single], 0, "sPrixOptNonIncl"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sPrixImpose", Global.System.Data.OleDb.OleDbType.[Single], 0, "sPrixImpose"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("bNonRemisable", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "bNonRemisable"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sPrixNet", Global.System.Data.OleDb.OleDbType.[Single], 0, "sPrixNet"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sPrixAvecOptionsNet", Global.System.Data.OleDb.OleDbType.[Single], 0, "sPrixAvecOptionsNet"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sPrixOptNonInclNet", Global.System.Data.OleDb.OleDbType.[Single], 0, "sPrixOptNonInclNet"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sPrixImposeNet", Global.System.Data.OleDb.OleDbType.[Single], 0, "sPrixImposeNet"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iGammePere", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iGammePere"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iFamillePere", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iFamillePere"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iMatierePere", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iMatierePere"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iTypeDimPere", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iTypeDimPere"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iDim1Pere", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iDim1Pere"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iDim2Pere", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iDim2Pere"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tDessin", Global.System.Data.OleDb.OleDbType.WChar, 0, "tDessin"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iImprDev", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iImprDev"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tCommentaire", Global.System.Data.OleDb.OleDbType.WChar, 0, "tCommentaire"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("bImprimerApres", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "bImprimerApres"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("oCodeRegroupement", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "oCodeRegroupement"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("binVLX", Global.System.Data.OleDb.OleDbType.LongVarBinary, 0, "binVLX"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("bNumeroter", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "bNumeroter"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("dDatePriseMesure", Global.System.Data.OleDb.OleDbType.[Date], 0, "dDatePriseMesure"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("dDateConfirmation", Global.System.Data.OleDb.OleDbType.[Date], 0, "dDateConfirmation"))
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE `tbl_WorkLignes` SET `lOrdreSaisie` = ?, `iNumero1` = ?, `iNumeroVar` = ?"& _ 
                ", `iNumero2` = ?, `iTypeLigne` = ?, `tReference` = ?, `bDescriptionArticle` = ?,"& _ 
                " `mLibelle` = ?, `iGamme` = ?, `iCouleur` = ?, `iTypeDim` = ?, `iDimension1` = ?"& _ 
                ", `iDimension2` = ?, `sQuantite` = ?, `sPrix` = ?, `sPrixAvecOptions` = ?, `sPri"& _ 
                "xOptNonIncl` = ?, `sPrixImpose` = ?, `bNonRemisable` = ?, `sPrixNet` = ?, `sPrix"& _ 
                "AvecOptionsNet` = ?, `sPrixOptNonInclNet` = ?, `sPrixImposeNet` = ?, `iGammePere"& _ 
                "` = ?, `iFamillePere` = ?, `iMatierePere` = ?, `iTypeDimPere` = ?, `iDim1Pere` ="& _ 
                " ?, `iDim2Pere` = ?, `tDessin` = ?, `iImprDev` = ?, `tCommentaire` = ?, `bImprim"& _ 
                "erApres` = ?, `oCodeRegroupement` = ?, `binVLX` = ?, `bNumeroter` = ?, `dDatePri"& _ 
                "seMesure` = ?, `dDateConfirmation` = ? WHERE ((`lCompteur` = ?))"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("lOrdreSaisie", Global.System.Data.OleDb.OleDbType.[Integer], 0, "lOrdreSaisie"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iNumero1", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iNumero1"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iNumeroVar", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iNumeroVar"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iNumero2", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iNumero2"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iTypeLigne", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iTypeLigne"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tReference", Global.System.Data.OleDb.OleDbType.WChar, 0, "tReference"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("bDescriptionArticle", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "bDescriptionArticle"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("mLibelle", Global.System.Data.OleDb.OleDbType.WChar, 0, "mLibelle"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iGamme", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iGamme"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iCouleur", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iCouleur"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iTypeDim", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iTypeDim"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iDimension1", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iDimension1"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iDimension2", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iDimension2"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sQuantite", Global.System.Data.OleDb.OleDbType.[Single], 0, "sQuantite"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sPrix", Global.System.Data.OleDb.OleDbType.[Single], 0, "sPrix"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sPrixAvecOptions", Global.System.Data.OleDb.OleDbType.[Single], 0, "sPrixAvecOptions"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sPrixOptNonIncl", Global.System.Data.OleDb.OleDbType.[Single], 0, "sPrixOptNonIncl"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sPrixImpose", Global.System.Data.OleDb.OleDbType.[Single], 0, "sPrixImpose"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("bNonRemisable", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "bNonRemisable"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sPrixNet", Global.System.Data.OleDb.OleDbType.[Single], 0, "sPrixNet"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sPrixAvecOptionsNet", Global.System.Data.OleDb.OleDbType.[Single], 0, "sPrixAvecOptionsNet"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sPrixOptNonInclNet", Global.System.Data.OleDb.OleDbType.[Single], 0, "sPrixOptNonInclNet"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sPrixImposeNet", Global.System.Data.OleDb.OleDbType.[Single], 0, "sPrixImposeNet"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iGammePere", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iGammePere"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iFamillePere", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iFamillePere"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iMatierePere", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iMatierePere"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iTypeDimPere", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iTypeDimPere"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iDim1Pere", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iDim1Pere"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iDim2Pere", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iDim2Pere"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tDessin", Global.System.Data.OleDb.OleDbType.WChar, 0, "tDessin"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iImprDev", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iImprDev"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tCommentaire", Global.System.Data.OleDb.OleDbType.WChar, 0, "tCommentaire"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("bImprimerApres", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "bImprimerApres"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("oCodeRegroupement", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "oCodeRegroupement"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("binVLX", Global.System.Data.OleDb.OleDbType.LongVarBinary, 0, "binVLX"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("bNumeroter", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "bNumeroter"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("dDatePriseMesure", Global.System.Data.OleDb.OleDbType.[Date], 0, "dDatePriseMesure"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("dDateConfirmation", Global.System.Data.OleDb.OleDbType.[Date], 0, "dDateConfirmation"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_lCompteur", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "lCompteur", Global.System.Data.DataRowVersion.Original, false, Nothing))
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT lCompteur, lOrdreSaisie, iNumero1, iNumeroVar, iNumero2, iTypeLigne, tRef"& _ 
                "erence, bDescriptionArticle, mLibelle, iGamme, iCouleur, iTypeDim, iDimension1, "& _ 
                "iDimension2, sQuantite, sPrix, sPrixAvecOptions, sPrixOptNonIncl, sPrixImpose, b"& _ 
                "NonRemisable, sPrixNet, sPrixAvecOptionsNet, sPrixOptNonInclNet, sPrixImposeNet,"& _ 
                " iGammePere, iFamillePere, iMatierePere, iTypeDimPere, iDim1Pere, iDim2Pere, tDe"& _ 
                "ssin, iImprDev, tCommentaire, bImprimerApres, oCodeRegroupement, binVLX, bNumero"& _ 
                "ter, dDatePriseMesure, dDateConfirmation FROM tbl_WorkLignes ORDER BY lOrdreSais"& _ 
                "ie"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        Public Overloads Overridable Function GetData() As DF_Travail.tbl_WorkLignesDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DF_Travail.tbl_WorkLignesDataTable = New DF_Travail.tbl_WorkLignesDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As DF_Travail.tbl_WorkLignesDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class
    
End Namespace
