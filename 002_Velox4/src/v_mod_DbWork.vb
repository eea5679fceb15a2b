' Opens a working Access database, first creating it by copying a template when the file is
' missing. It then loads two of its tables into module-wide DataTables through table adapters that
' share the single GcnWork connection. OuvreDBWork must run before either loader, since each
' adapter takes GcnWork when first created. FermeDbWork disposes the work-lines table and adapter,
' then closes the connection.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Module v_mod_DbWork
	
	' DataBase
	Public GcnWork As OleDbConnection
	
	' BD gestion Temps
	Public DataTableWorkLignes As DF_Travail.tbl_WorkLignesDataTable
	Public TableAdapterWorkLignes As DF_TravailTableAdapters.tbl_WorkLignesTableAdapter
	
	' BD pour copie de lignes
	Public DataTableCopieLignes As DF_Travail.tbl_CopieLignesDataTable
	Public TableAdapteCopieLignes As DF_TravailTableAdapters.tbl_CopieLignesTableAdapter
	
	Public Sub OuvreDBWork()
		
		Try
			' Copying only when the file is absent keeps data already saved in an existing work
			' file.
			If System.IO.File.Exists(GtFichierWork) = False Then
				System.IO.File.Copy(GtCheminSystemMDB & "DF_Travail.MDB", GtFichierWork)
				' Resetting attributes to Normal clears a read-only flag that the copy may carry
				' over from the template.
				System.IO.File.SetAttributes(GtFichierWork, System.IO.FileAttributes.Normal)
			End If
		Catch e As System.IO.IOException
			' IO errors are shown only when GbVisualBasic is set; otherwise they are ignored and
			' the open is still attempted.
			If GbVisualBasic Then
				MessageBox.Show(e.Message, "OuvreDBWork", MessageBoxButtons.OK, MessageBoxIcon.Hand)
			End If
		End Try
		
		GcnWork = dsiDATA.OpenConnection(GtFichierWork, 3)
		
	End Sub
	
	Public Sub v_OpenDataTableWorkLignes()
		
		Try
			' The adapter is created once; later calls reuse it and keep the connection it was
			' given then.
			If TableAdapterWorkLignes Is Nothing Then
				TableAdapterWorkLignes = New DF_TravailTableAdapters.tbl_WorkLignesTableAdapter
				TableAdapterWorkLignes.Connection = GcnWork
			End If
			
			' Emprisonne pas la datatable dans un Using !!
			DataTableWorkLignes = TableAdapterWorkLignes.GetData()
			
			GcnWork.Close()
		Catch e As OleDbException
			If GbVisualBasic Then
				MessageBox.Show(e.Message, "v_OpenDataTableWorkLignes", MessageBoxButtons.OK, MessageBoxIcon.Hand)
			End If
		End Try
	End Sub
	
	Public Sub v_OpenDataTableCopieLignes()
		
		Try
			If TableAdapteCopieLignes Is Nothing Then
				TableAdapteCopieLignes = New DF_TravailTableAdapters.tbl_CopieLignesTableAdapter
				TableAdapteCopieLignes.Connection = GcnWork
			End If
			
			' Emprisonne pas la datatable dans un Using !!
			DataTableCopieLignes = TableAdapteCopieLignes.GetData()
		Catch e As OleDbException
			If GbVisualBasic Then
				MessageBox.Show(e.Message, "v_OpenDataTableCopieLignes", MessageBoxButtons.OK, MessageBoxIcon.Hand)
			End If
		End Try
	End Sub
	
	Public Sub FermeDbWork()
		
		' Disposal happens only while the connection is still open; the connection is closed in
		' either case.
		If GcnWork.State = ConnectionState.Open Then
			
			If DataTableWorkLignes IsNot Nothing Then DataTableWorkLignes.Dispose()
			If TableAdapterWorkLignes IsNot Nothing Then TableAdapterWorkLignes.Dispose()
		End If
		
		dsiDATA.CloseConnection(GcnWork)
		
	End Sub
	
End Module
