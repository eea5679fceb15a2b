Namespace VeloxTrfDataTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class tbl_ArticlesTableAdapter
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
            tableMapping.DataSetTable = "tbl_Articles"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM `tbl_Articles` WHERE ((`tReference` = ?))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_tReference", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "tReference", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `tbl_Articles` (`tReference`, `mDescription`, `iMatiere`, `iImprDev`"& _ 
                ", `iGamme`, `iFamille`, `iCouleur`, `iUtilisation`, `iDimensions`, `lLMin`, `lLM"& _ 
                "ax`, `iLPas`, `lHMin`, `lHMax`, `iHPas`, `tDessin`, `sLargeur`, `sForfait`, `sHa"& _ 
                "uteur`, `sLongueur`, `sPerimetre`, `sSurface`, `mGrille`, `tFichGrille`, `tFichG"& _ 
                "rilleComplet`, `tFormatFichGrille`, `bNonRemise`, `oFournisseur`, `iComplementLa"& _ 
                "rgeur`, `iComplementHauteur`, `mArticlesLIES`, `iGammeCompatible`, `iMatiereComp"& _ 
                "atible`, `iFamilleCompatible`, `iLargeurMinimum`, `iLargeurMaximum`, `iHauteurMi"& _ 
                "nimum`, `iHauteurMaximum`, `oCodeRegroupement`, `bPasExact`, `PtrIdGrp`, `tImage"& _ 
                "`) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, "& _ 
                "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tReference", Global.System.Data.OleDb.OleDbType.WChar, 0, "tReference"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("mDescription", Global.System.Data.OleDb.OleDbType.WChar, 0, "mDescription"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iMatiere", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iMatiere"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iImprDev", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iImprDev"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iGamme", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iGamme"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iFamille", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iFamille"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iCouleur", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iCouleur"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iUtilisation", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iUtilisation"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iDimensions", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iDimensions"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("lLMin", Global.System.Data.OleDb.OleDbType.[Integer], 0, "lLMin"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("lLMax", Global.System.Data.OleDb.OleDbType.[Integer], 0, "lLMax"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iLPas", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iLPas"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("lHMin", Global.System.Data.OleDb.OleDbType.[Integer], 0, "lHMin"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("lHMax", Global.System.Data.OleDb.OleDbType.[Integer], 0, "lHMax"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iHPas", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iHPas"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tDessin", Global.System.Data.OleDb.OleDbType.WChar, 0, "tDessin"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sLargeur", Global.System.Data.OleDb.OleDbType.[Single], 0, "sLargeur"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sForfait", Global.System.Data.OleDb.OleDbType.[Single], 0, "sForfait"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sHauteur", Global.System.Data.OleDb.OleDbType.[Single], 0, "sHauteur"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sLongueur", Global.System.Data.OleDb.OleDbType.[Single], 0, "sLongueur"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sPerimetre", Global.System.Data.OleDb.OleDbType.[Single], 0, "sPerimetre"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sSurface", Global.System.Data.OleDb.OleDbType.[Single], 0, "sSurface"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("mGrille", Global.System.Data.OleDb.OleDbType.WChar, 0, "mGrille"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tFichGrille", Global.System.Data.OleDb.OleDbType.WChar, 0, "tFichGrille"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tFichGrilleComplet", Global.System.Data.OleDb.OleDbType.WChar, 0, "tFichGrilleComplet"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tFormatFichGrille", Global.System.Data.OleDb.OleDbType.WChar, 0, "tFormatFichGrille"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("bNonRemise", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "bNonRemise"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("oFournisseur", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "oFournisseur"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iComplementLargeur", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iComplementLargeur"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iComplementHauteur", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iComplementHauteur"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("mArticlesLIES", Global.System.Data.OleDb.OleDbType.WChar, 0, "mArticlesLIES"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iGammeCompatible", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iGammeCompatible"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iMatiereCompatible", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iMatiereCompatible"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iFamilleCompatible", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iFamilleCompatible"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iLargeurMinimum", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iLargeurMinimum"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iLargeurMaximum", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iLargeurMaximum"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iHauteurMinimum", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iHauteurMinimum"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iHauteurMaximum", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iHauteurMaximum"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("oCodeRegroupement", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "oCodeRegroupement"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("bPasExact", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "bPasExact"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("PtrIdGrp", Global.System.Data.OleDb.OleDbType.[Integer], 0, "PtrIdGrp"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tImage", Global.System.Data.OleDb.OleDbType.WChar, 0, "tImage"))
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE `tbl_Articles` SET `tReference` = ?, `mDescription` = ?, `iMatiere` = ?, "& _ 
                "`iImprDev` = ?, `iGamme` = ?, `iFamille` = ?, `iCouleur` = ?, `iUtilisation` = ?"& _ 
                ", `iDimensions` = ?, `lLMin` = ?, `lLMax` = ?, `iLPas` = ?, `lHMin` = ?, `lHMax`"& _ 
                " = ?, `iHPas` = ?, `tDessin` = ?, `sLargeur` = ?, `sForfait` = ?, `sHauteur` = ?"& _ 
                ", `sLongueur` = ?, `sPerimetre` = ?, `sSurface` = ?, `mGrille` = ?, `tFichGrille"& _ 
                "` = ?, `tFichGrilleComplet` = ?, `tFormatFichGrille` = ?, `bNonRemise` = ?, `oFo"& _ 
                "urnisseur` = ?, `iComplementLargeur` = ?, `iComplementHauteur` = ?, `mArticlesLI"& _ 
                "ES` = ?, `iGammeCompatible` = ?, `iMatiereCompatible` = ?, `iFamilleCompatible` "& _ 
                "= ?, `iLargeurMinimum` = ?, `iLargeurMaximum` = ?, `iHauteurMinimum` = ?, `iHaut"& _ 
                "eurMaximum` = ?, `oCodeRegroupement` = ?, `bPasExact` = ?, `PtrIdGrp` = ?, `tIma"& _ 
                "ge` = ? WHERE ((`tReference` = ?))"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tReference", Global.System.Data.OleDb.OleDbType.WChar, 0, "tReference"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("mDescription", Global.System.Data.OleDb.OleDbType.WChar, 0, "mDescription"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iMatiere", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iMatiere"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iImprDev", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iImprDev"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iGamme", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iGamme"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iFamille", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iFamille"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iCouleur", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iCouleur"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iUtilisation", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iUtilisation"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iDimensions", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iDimensions"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("lLMin", Global.System.Data.OleDb.OleDbType.[Integer], 0, "lLMin"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("lLMax", Global.System.Data.OleDb.OleDbType.[Integer], 0, "lLMax"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iLPas", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iLPas"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("lHMin", Global.System.Data.OleDb.OleDbType.[Integer], 0, "lHMin"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("lHMax", Global.System.Data.OleDb.OleDbType.[Integer], 0, "lHMax"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iHPas", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iHPas"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tDessin", Global.System.Data.OleDb.OleDbType.WChar, 0, "tDessin"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sLargeur", Global.System.Data.OleDb.OleDbType.[Single], 0, "sLargeur"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sForfait", Global.System.Data.OleDb.OleDbType.[Single], 0, "sForfait"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sHauteur", Global.System.Data.OleDb.OleDbType.[Single], 0, "sHauteur"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sLongueur", Global.System.Data.OleDb.OleDbType.[Single], 0, "sLongueur"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sPerimetre", Global.System.Data.OleDb.OleDbType.[Single], 0, "sPerimetre"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sSurface", Global.System.Data.OleDb.OleDbType.[Single], 0, "sSurface"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("mGrille", Global.System.Data.OleDb.OleDbType.WChar, 0, "mGrille"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tFichGrille", Global.System.Data.OleDb.OleDbType.WChar, 0, "tFichGrille"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tFichGrilleComplet", Global.System.Data.OleDb.OleDbType.WChar, 0, "tFichGrilleComplet"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tFormatFichGrille", Global.System.Data.OleDb.OleDbType.WChar, 0, "tFormatFichGrille"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("bNonRemise", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "bNonRemise"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("oFournisseur", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "oFournisseur"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iComplementLargeur", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iComplementLargeur"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iComplementHauteur", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iComplementHauteur"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("mArticlesLIES", Global.System.Data.OleDb.OleDbType.WChar, 0, "mArticlesLIES"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iGammeCompatible", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iGammeCompatible"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iMatiereCompatible", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iMatiereCompatible"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iFamilleCompatible", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iFamilleCompatible"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iLargeurMinimum", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iLargeurMinimum"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iLargeurMaximum", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iLargeurMaximum"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iHauteurMinimum", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iHauteurMinimum"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("iHauteurMaximum", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "iHauteurMaximum"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("oCodeRegroupement", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "oCodeRegroupement"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("bPasExact", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "bPasExact"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("PtrIdGrp", Global.System.Data.OleDb.OleDbType.[Integer], 0, "PtrIdGrp"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tImage", Global.System.Data.OleDb.OleDbType.WChar, 0, "tImage"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_tReference", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "tReference", Global.System.Data.DataRowVersion.Original, false, Nothing))
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT tReference, mDescription, iMatiere, iImprDev, iGamme, iFamille, iCouleur,"& _ 
                " iUtilisation, iDimensions, lLMin, lLMax, iLPas, lHMin, lHMax, iHPas, tDessin, s"& _ 
                "Largeur, sForfait, sHauteur, sLongueur, sPerimetre, sSurface, mGrille, tFichGril"& _ 
                "le, tFichGrilleComplet, tFormatFichGrille, bNonRemise, oFournisseur, iComplement"& _ 
                "Largeur, iComplementHauteur, mArticlesLIES, iGammeCompatible, iMatiereCompatible"& _ 
                ", iFamilleCompatible, iLargeurMinimum, iLargeurMaximum, iHauteurMinimum, iHauteu"& _ 
                "rMaximum, oCodeRegroupement, bPasExact, PtrIdGrp, tImage FROM tbl_Articles"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        Public Overloads Overridable Function GetData() As VeloxTrfData.tbl_ArticlesDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As VeloxTrfData.tbl_ArticlesDataTable = New VeloxTrfData.tbl_ArticlesDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As VeloxTrfData.tbl_ArticlesDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class
    
End Namespace
