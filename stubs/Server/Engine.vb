' Part of the back-end stand-in: the generic engine. Every operation is served from the store's tables by what
' its name says (Create/Update/Insert/Save upsert, Get filters, Delete removes, GetNext numbers, Has/Verificar/
' Valida test existence) and by its call's arguments; routes.txt covers the names and parameters that don't say
' it. The store (a DataSet written as XML) starts from seed.txt.
Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions

Public Class Engine
    Private ReadOnly storePath As String
    Private ReadOnly routes As New Dictionary(Of String, Dictionary(Of String, String))(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly patterns As New List(Of KeyValuePair(Of Regex, Dictionary(Of String, String)))
    Public Store As DataSet

    Private Shared ReadOnly Verbs As String() = {"CreateOrUpdate", "InsertOrUpdate", "InsertarUpdate", "CreateUpdate", "CrearUpdate", "Create", "Crear", "Update", "Insertar", "Insert", "Save", "Guardar", "Actualizar", "Delete", "Eliminar", "GetNext", "GetAll", "Get", "Consultar", "Cargar", "Buscar", "Verificar", "Verifica", "Valida", "Has", "Existe"}
    Private Shared ReadOnly Invariant As CultureInfo = CultureInfo.InvariantCulture

    Public Sub New(seedPath As String, routesPath As String, storePath As String, reset As Boolean)
        Me.storePath = storePath
        If File.Exists(routesPath) Then
            For Each line In File.ReadAllLines(routesPath)
                If line.Trim() = "" OrElse line.StartsWith("#") Then Continue For
                Dim parts = line.Split(ControlChars.Tab)
                Dim route As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                For Each p In parts.Skip(1)
                    Dim eq = p.IndexOf("="c)
                    If eq > 0 Then route(p.Substring(0, eq).Trim()) = p.Substring(eq + 1).Trim()
                Next
                ' A name with '*' is a pattern for the methods it matches (in file order, after the exact names).
                If parts(0).Contains("*") Then
                    patterns.Add(New KeyValuePair(Of Regex, Dictionary(Of String, String))(New Regex("^" & Regex.Escape(parts(0).Trim()).Replace("\*", "(.*)") & "$", RegexOptions.IgnoreCase), route))
                Else
                    routes(parts(0).Trim()) = route
                End If
            Next
        End If
        If reset OrElse Not File.Exists(storePath) Then
            Store = Seed.Load(seedPath)
            ErpMode(Environment.GetEnvironmentVariable("BELRINIA_ERP"))
            Save()
        Else
            Store = New DataSet()
            Store.ReadXml(storePath, XmlReadMode.ReadSchema)
        End If
    End Sub

    ' BELRINIA_ERP=TIPO[/SUBTIPO] (e.g. NORVALOR, SAP/HANA, PROFIT/2K8) sets the ERP the new store's settings name.
    Private Sub ErpMode(mode As String)
        If String.IsNullOrEmpty(mode) Then Return
        Dim parts = mode.Split("/"c)
        Dim settings = Store.Tables("Parametrizacion").Rows(0)
        settings("TipoERP") = parts(0).Trim()
        If parts.Length > 1 Then settings("SubTipoERP") = parts(1).Trim()
        Store.AcceptChanges()
    End Sub

    Private Sub Save()
        Store.WriteXml(storePath, XmlWriteMode.WriteSchema)
    End Sub

    ' ---- what a method does and on which table ----

    Private Shared Function Verb(name As String) As String
        If name.StartsWith("GetNext") Then Return "next"
        For Each v In {"Verificar", "Verifica", "Valida", "Has", "Existe"}
            If name.StartsWith(v) Then Return "exists"
        Next
        For Each v In {"Delete", "Eliminar"}
            If name.StartsWith(v) Then Return "delete"
        Next
        For Each v In {"Create", "Crear", "Update", "Insert", "Save", "Guardar", "Actualizar"}
            If name.StartsWith(v) Then Return "upsert"
        Next
        Return "get"
    End Function

    Private Shared Function EntityOf(name As String) As String
        Dim e = name
        For Each v In Verbs
            If e.StartsWith(v) AndAlso e.Length > v.Length Then e = e.Substring(v.Length) : Exit For
        Next
        e = e.TrimStart("_"c)
        e = Regex.Replace(e, "(By[A-Z_].*|_Trans|SelectAll|Select|_All|Number|Correlativo)$", "")
        Return If(e = "", name, e)
    End Function

    Private Function RouteOf(op As Operation) As Dictionary(Of String, String)
        Dim r As Dictionary(Of String, String) = Nothing
        If routes.TryGetValue(op.Service & "." & op.Name, r) OrElse routes.TryGetValue(op.Name, r) Then Return r
        ' A pattern's entity=* names the table by the part of the method's name its '*' matched.
        For Each p In patterns
            Dim m = p.Key.Match(op.Service & "." & op.Name)
            If Not m.Success Then m = p.Key.Match(op.Name)
            If Not m.Success Then Continue For
            r = New Dictionary(Of String, String)(p.Value, StringComparer.OrdinalIgnoreCase)
            If r.ContainsKey("entity") Then r("entity") = r("entity").Replace("*", m.Groups(m.Groups.Count - 1).Value)
            Return r
        Next
        Return New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    End Function

    Private Shared Function Opt(route As Dictionary(Of String, String), key As String) As String
        Dim v As String = Nothing
        Return If(route.TryGetValue(key, v), v, Nothing)
    End Function

    ' ---- the engine ----

    Public Function Invoke(op As Operation, args As Object()) As Object
        Dim route = RouteOf(op)
        Dim what = If(Opt(route, "do"), Verb(op.Name))
        If what = "exists" AndAlso (op.ReturnType Is GetType(DataSet) OrElse op.ReturnType Is GetType(DataTable)) Then what = "get"
        Dim entity = If(Opt(route, "entity"), EntityOf(op.Name))
        Dim map = ParamMap(route)
        Select Case what
            Case "upsert"
                Dim key = Upsert(op, args, entity, route, map)
                If Opt(route, "log") IsNot Nothing Then Record(op, args, Opt(route, "log"))
                Save()
                Return Success(op, route, key)
            Case "delete"
                ' tables=A;B: the rows removed from each of these (a document and its lines), else from the entity.
                For Each name In If(Opt(route, "tables"), entity).Split(";"c)
                    Dim table = Store.Tables(name.Trim())
                    If table Is Nothing Then Continue For
                    Dim rows = Filter(table, op, args, route, map)
                    If rows IsNot Nothing Then
                        For Each r In rows : table.Rows.Remove(r) : Next
                    End If
                Next
                Save()
                Return Success(op, route, Nothing)
            Case "set"
                SetValues(op, args, entity, route, map)
                Save()
                Return Success(op, route, Nothing)
            Case "next"
                Return Convert(NextNumber(entity, Opt(route, "key")), op.ReturnType)
            Case "exists", "absent"
                Dim table = Store.Tables(entity)
                Dim rows = If(table Is Nothing, Nothing, Filter(table, op, args, route, map))
                Dim found = (rows IsNot Nothing AndAlso rows.Count > 0) <> (what = "absent")
                Return If(op.ReturnType Is GetType(Boolean), CObj(found), Convert(If(found, "1", "0"), op.ReturnType))
            Case Else
                Return Query(op, args, entity, route, map)
        End Select
    End Function

    Private Shared Function ParamMap(route As Dictionary(Of String, String)) As Dictionary(Of String, String)
        Dim map As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Dim spec = Opt(route, "map")
        If spec IsNot Nothing Then
            For Each pair In spec.Split(","c)
                Dim kv = pair.Split(":"c)
                map(kv(0).Trim()) = kv(1).Trim()
            Next
        End If
        Return map
    End Function

    ' The rows of a table that match every argument naming one of its columns (directly, through the route's
    ' map, or as a Desde/Hasta-style range; a ...By... method's one other argument names the first column), and
    ' the route's where= values. "" (and the route's all= values) mean "any" where a call has several filters,
    ' and are taken literally in a one-filter lookup. Nothing when a Delete would name no column at all.
    Private Function Filter(table As DataTable, op As Operation, args As Object(), route As Dictionary(Of String, String), map As Dictionary(Of String, String)) As List(Of DataRow)
        Dim tests As New List(Of Func(Of DataRow, Boolean))
        ' all=- : a string the call leaves out (Nothing) is the value "" too, so it matches no row rather than any.
        If Opt(route, "all") = "-" Then args = args.Select(Function(a, k) If(a Is Nothing AndAlso op.Parameters(k).ParameterType Is GetType(String), CObj(""), a)).ToArray()
        Dim scalars = Enumerable.Range(0, op.Parameters.Length).Where(Function(i) args(i) IsNot Nothing AndAlso Not (TypeOf args(i) Is DataSet OrElse TypeOf args(i) Is DataTable OrElse TypeOf args(i) Is Array)).ToList()
        Dim wildcards As New List(Of String)(If(Opt(route, "all") = "-", New String() {}, New String() {""}))
        If Opt(route, "all") IsNot Nothing Then wildcards.AddRange(Opt(route, "all").Split(","c))
        ' all= listing "" makes the empty string mean "any" in a one-filter lookup too (a list asked of a ById method).
        Dim anyAlone = wildcards.Contains("""""")
        ' A Boolean argument mapped to '?' (e.g. FiltrarFecha) says whether the call's dates filter: False, any date.
        Dim anyDate = scalars.Any(Function(i) TypeOf args(i) Is Boolean AndAlso Not CBool(args(i)) AndAlso map.ContainsKey(op.Parameters(i).Name) AndAlso map(op.Parameters(i).Name) = "?")
        Dim unmatched As New List(Of Integer)
        For Each i In scalars
            Dim value = args(i)
            If anyDate AndAlso TypeOf value Is Date Then Continue For
            If TypeOf value Is String AndAlso CStr(value).Trim() = "" AndAlso anyAlone Then Continue For
            If scalars.Count > 1 AndAlso TypeOf value Is String AndAlso wildcards.Contains(CStr(value).Trim(), StringComparer.OrdinalIgnoreCase) Then Continue For
            If scalars.Count > 1 AndAlso TypeOf value Is Date AndAlso CDate(value) = Date.MinValue Then Continue For
            ' A number the route's all= lists means "any" too, in a one-filter call as well (e.g. a type -1 for all).
            If (TypeOf value Is Integer OrElse TypeOf value Is Decimal) AndAlso Opt(route, "all") IsNot Nothing AndAlso wildcards.Contains(System.Convert.ToString(value, Invariant)) Then Continue For
            Dim name = op.Parameters(i).Name
            Dim column As String = Nothing
            Dim cmp As String = "="
            If map.TryGetValue(name, column) Then
                If column = "-" OrElse column = "?" Then Continue For
                ' ~A/B,..: a text search, the value found (in any case) in column A or B (e.g. an article's code or name).
                If column.StartsWith("~") Then
                    Dim cols = column.Substring(1).Split("/"c).Where(Function(n) table.Columns.Contains(n)).Select(Function(n) table.Columns(n)).ToList()
                    Dim text = CStr(value).Trim()
                    tests.Add(Function(r) cols.Any(Function(k) System.Convert.ToString(r(k), Invariant).IndexOf(text, StringComparison.OrdinalIgnoreCase) >= 0))
                    Continue For
                End If
                If column.StartsWith(">=") OrElse column.StartsWith("<=") Then
                    cmp = column.Substring(0, 2) : column = column.Substring(2)
                ElseIf column.StartsWith(">") OrElse column.StartsWith("<") Then
                    cmp = column.Substring(0, 1) : column = column.Substring(1)
                ElseIf column.StartsWith("!") Then
                    cmp = "<>" : column = column.Substring(1)
                End If
            ElseIf table.Columns.Contains(name) Then
                column = name
            Else
                ' A date's name ending in a bare I/F (FechaI, FechaF) is a range bound too.
                Dim m = Regex.Match(name, "^(.*?)(Desde|Inicio|Inicial|Ini|Hasta|Final|Fin" & If(TypeOf value Is Date, "|I|F", "") & ")([A-Z_].*)?$")
                If Not m.Success Then unmatched.Add(i) : Continue For
                cmp = If(Regex.IsMatch(m.Groups(2).Value, "^(Hasta|Final|Fin|F)$"), "<=", ">=")
                column = m.Groups(1).Value & m.Groups(3).Value
                If (column = "" OrElse Not table.Columns.Contains(column)) AndAlso TypeOf value Is Date Then column = "Fecha"
            End If
            If Not table.Columns.Contains(column) Then Continue For
            Dim col = table.Columns(column)
            Dim c = cmp
            tests.Add(Function(r) Matches(r(col), value, c))
        Next
        ' A DataTable argument (a list the caller sends) keeps the rows whose value in the column its first column
        ' names is one of the list's.
        For Each i In Enumerable.Range(0, op.Parameters.Length).Where(Function(k) TypeOf args(k) Is DataTable)
            Dim list = CType(args(i), DataTable)
            For Each lc In list.Columns.Cast(Of DataColumn)().Take(1).Where(Function(c) table.Columns.Contains(c.ColumnName))
                Dim col = table.Columns(lc.ColumnName)
                Dim values = list.Rows.Cast(Of DataRow)().Where(Function(x) x.RowState <> DataRowState.Deleted).Select(Function(x) x(lc)).ToList()
                tests.Add(Function(r) values.Any(Function(v) Matches(r(col), v, "=")))
            Next
        Next
        If unmatched.Count = 1 AndAlso op.Name.Contains("By") AndAlso table.Columns.Count > 0 Then
            Dim owner = Store.Tables(table.TableName.Split("."c)(0))
            Dim col = If(owner IsNot Nothing AndAlso owner.Columns.Count > 0 AndAlso table.Columns.Contains(owner.Columns(0).ColumnName), table.Columns(owner.Columns(0).ColumnName), table.Columns(0))
            Dim value = args(unmatched(0))
            tests.Add(Function(r) Matches(r(col), value, "="))
        End If
        If Opt(route, "where") IsNot Nothing Then
            For Each cond In Opt(route, "where").Split(","c)
                Dim kv = cond.Split("="c)
                If Not table.Columns.Contains(kv(0)) Then Continue For
                Dim col = table.Columns(kv(0))
                tests.Add(Function(r) Matches(r(col), kv(1), "="))
            Next
        End If
        If tests.Count = 0 AndAlso op.Parameters.Length > 0 AndAlso Verb(op.Name) = "delete" Then Return Nothing
        Return table.Rows.Cast(Of DataRow)().Where(Function(r) tests.All(Function(t) t(r))).ToList()
    End Function

    Private Shared Function Matches(cell As Object, value As Object, cmp As String) As Boolean
        If cmp = "<>" Then Return Not Matches(cell, value, "=")
        If cell Is DBNull.Value Then Return False
        If TypeOf cell Is Date OrElse TypeOf value Is Date Then
            Dim a = CDate(cell).Date, b = CDate(value).Date
            Return If(cmp = "=", a = b, If(cmp = ">=", a >= b, If(cmp = ">", a > b, If(cmp = "<", a < b, a <= b))))
        End If
        If IsNumeric(cell) AndAlso IsNumeric(value) AndAlso Not TypeOf cell Is String Then
            Dim a = System.Convert.ToDecimal(cell), b = System.Convert.ToDecimal(value)
            Return If(cmp = "=", a = b, If(cmp = ">=", a >= b, If(cmp = ">", a > b, If(cmp = "<", a < b, a <= b))))
        End If
        Dim s = String.Compare(System.Convert.ToString(cell, Invariant).Trim(), System.Convert.ToString(value, Invariant).Trim(), StringComparison.OrdinalIgnoreCase)
        Return If(cmp = "=", s = 0, If(cmp = ">=", s >= 0, If(cmp = ">", s > 0, If(cmp = "<", s < 0, s <= 0))))
    End Function

    ' ---- Get ----

    Private Function Query(op As Operation, args As Object(), entity As String, route As Dictionary(Of String, String), map As Dictionary(Of String, String)) As Object
        Dim specs = If(Opt(route, "tables"), String.Join(";", {entity}.Concat(Store.Tables.Cast(Of DataTable)().Select(Function(t) t.TableName).Where(Function(n) n.StartsWith(entity & ".", StringComparison.OrdinalIgnoreCase)).Select(Function(n) n.Substring(entity.Length + 1) & "=" & n)))).Split(";"c)
        Dim result As New DataSet("NewDataSet")
        For Each spec In specs
            Dim steps = spec.Split("|"c)
            Dim head = steps(0).Split("="c)
            Dim source = Store.Tables(head(head.Length - 1).Trim())
            Dim resultName = If(head.Length = 1 AndAlso source IsNot Nothing AndAlso source.ExtendedProperties.ContainsKey("name"), CStr(source.ExtendedProperties("name")), head(0).Trim())
            ' A "map:Param:Column,.." step filters this table by its own parameter map over the route's.
            Dim tableMap = map
            For Each s In steps.Skip(1).Where(Function(x) x.Trim().StartsWith("map:"))
                tableMap = New Dictionary(Of String, String)(map, StringComparer.OrdinalIgnoreCase)
                For Each pair In s.Trim().Substring(4).Split(","c)
                    Dim kv = pair.Split(":"c)
                    tableMap(kv(0).Trim()) = kv(1).Trim()
                Next
            Next
            ' A "filter" step: the call's arguments filter the rows there, after the steps before it (e.g. the
            ' joins that bring a document's date or register to its lines), instead of at the source.
            Dim late = steps.Skip(1).Any(Function(x) x.Trim() = "filter")
            Dim table As DataTable
            If source Is Nothing Then
                table = New DataTable(resultName)
            Else
                table = source.Clone()
                table.TableName = resultName
                For Each r In If(late, source.Rows.Cast(Of DataRow)().ToList(), Filter(source, op, args, route, tableMap))
                    table.ImportRow(r)
                Next
            End If
            For Each s In steps.Skip(1).Where(Function(x) Not x.Trim().StartsWith("map:"))
                If s.Trim().StartsWith("opening:") Then
                    table = Opening(table, s.Trim().Substring(8), op, args, route, tableMap)
                ElseIf s.Trim().StartsWith("rank:") Then
                    table = Rank(table, s.Trim().Substring(5), op, args)
                ElseIf s.Trim() = "filter" Then
                    Dim keep = Filter(table, op, args, route, tableMap)
                    For Each r In table.Rows.Cast(Of DataRow)().Except(keep).ToList()
                        table.Rows.Remove(r)
                    Next
                ElseIf s.Trim().StartsWith("arg:") Then
                    ' arg:Param,..: as add:, a column Param holding the call's argument (e.g. the currency a listing is
                    ' asked in, for a copy:'s /Param=Val).
                    For Each name In s.Trim().Substring(4).Split(","c)
                        Dim i = Array.FindIndex(op.Parameters, Function(p) String.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase))
                        table = Apply(table, "add:" & name & "=" & System.Convert.ToString(args(i), Invariant))
                    Next
                ElseIf s.Trim() = "none" Then
                    ' none: no rows, the table's columns only (e.g. the bins of a receipt an order starts).
                    table.Rows.Clear()
                Else
                    table = Apply(table, s.Trim())
                End If
            Next
            result.Tables.Add(table)
        Next
        Dim rt = op.ReturnType
        If rt Is GetType(DataSet) Then Return result
        If rt Is GetType(DataTable) Then
            Dim t = result.Tables(0)
            result.Tables.Remove(t)
            Return t
        End If
        Dim first = result.Tables(0)
        Dim colName = If(Opt(route, "col"), If(first.Columns.Count > 0, first.Columns(0).ColumnName, Nothing))
        If rt Is GetType(String()) Then
            Return first.Rows.Cast(Of DataRow)().Select(Function(r) System.Convert.ToString(r(colName), Invariant)).ToArray()
        End If
        If rt Is GetType(Boolean) Then Return first.Rows.Count > 0
        If first.Rows.Count = 0 OrElse colName Is Nothing Then Return Convert(Nothing, rt)
        Return Convert(first.Rows(0)(colName), rt)
    End Function

    ' One step of a result table: where:Col=Val,..  group:A,B  sum:C,D>E  count:Name  avg:C>Name  top:Col  as:Old>New,..
    ' join:Col=Table.Key/Src>Out,..[/C=V,..]  (each row takes Src, as Out, from the stored row of Table whose Key is its
    '                                 Col (and whose C is V; C>V, C<V..: above, below it); a name no stored row gives reads "", as the services' joins give it)
    ' last:..  (as join:, from the last stored of the matching rows, e.g. an article's latest stock entry)
    ' add:Col=Val,..  (a column every row has with that value: True/False a Boolean, a number a Decimal, else text)
    ' default:Col=Val,..  (as add:, for the rows without a value only)  each:..  (a join giving a row per match)
    ' names:A,B,..>Out  (the names of the True ones of Boolean columns A, B, ..)
    ' copy:Src>Out,..[/C=V,..]  (each row's Src also as Out; with /C=V, only the rows whose C is V)
    ' except:Table/A,B  (drops the rows that a stored row of Table matches in columns A and B)
    ' append:Table/Src>Out,..[/C=V,..]  (Table's rows (whose C is V) added, by column name, Src as Out)
    ' only:Table/A,B/C=V,..  (keeps only the rows that a stored row of Table whose C is V matches in columns A and B)
    ' cols:A,B,..  (only these columns, in this order, for callers that read by position)
    ' times:A*B>Out,..  (A times B; A-B, A+B, A/B)  days:Col>Out  (the days from Col to today)
    Private Function Apply(table As DataTable, [step] As String) As DataTable
        Dim colon = [step].IndexOf(":"c)
        Dim kind = [step].Substring(0, colon)
        Dim arg = [step].Substring(colon + 1)
        Select Case kind
            Case "where"
                For Each cond In arg.Split(","c)
                    ' Col<Val keeps the rows whose Col is below Val (e.g. the stock under zero), Col>Val those above it;
                    ' Col<=Val, Col>=Val too, Val today: the day (e.g. a promotion's range holding today).
                    Dim lt = Regex.Match(cond, "^(.+?)(<=|>=|<|>)(.*)$")
                    If lt.Success Then
                        Dim below = table.Columns(lt.Groups(1).Value)
                        Dim bound As Object = If(lt.Groups(3).Value = "today", CObj(Date.Today), lt.Groups(3).Value)
                        For Each r In table.Rows.Cast(Of DataRow)().Where(Function(x) Not Matches(x(below), bound, lt.Groups(2).Value)).ToList()
                            table.Rows.Remove(r)
                        Next
                        Continue For
                    End If
                    Dim kv = cond.Split("="c)
                    ' Col!=Val keeps the rows whose Col is not Val (e.g. without a master's blank starting row).
                    Dim differs = kv(0).EndsWith("!")
                    Dim col = table.Columns(kv(0).TrimEnd("!"c))
                    For Each r In table.Rows.Cast(Of DataRow)().Where(Function(x) Matches(x(col), kv(1), "=") = differs).ToList()
                        table.Rows.Remove(r)
                    Next
                Next
                Return table
            Case "top"
                Dim keep = table.Rows.Cast(Of DataRow)().OrderByDescending(Function(r) If(r(arg) Is DBNull.Value, Decimal.MinValue, System.Convert.ToDecimal(r(arg)))).FirstOrDefault()
                For Each r In table.Rows.Cast(Of DataRow)().Where(Function(x) x IsNot keep).ToList()
                    table.Rows.Remove(r)
                Next
                Return table
            Case "join", "last"
                Dim spec = arg.Split("/"c)
                Dim eq = spec(0).Split("="c)
                Dim target = eq(1).Split("."c)
                Dim other = Store.Tables(target(0))
                ' C>V (<, >=, <=): only Table's rows whose C is above (below) V, e.g. a ledger's entries (Entrada>0)
                Dim conds = If(spec.Length > 2, spec(2).Split(","c).Select(Function(c) Regex.Match(c, "^(.+?)(<=|>=|<|>|=)(.*)$")).Select(Function(m) {m.Groups(1).Value, m.Groups(3).Value, m.Groups(2).Value}).ToArray(), New String()() {})
                For Each item In spec(1).Split(","c)
                    Dim io = item.Split(">"c)
                    Dim src = io(0), out = io(io.Length - 1)
                    If Not table.Columns.Contains(out) Then table.Columns.Add(out, If(other IsNot Nothing AndAlso other.Columns.Contains(src), other.Columns(src).DataType, GetType(String)))
                    For Each r As DataRow In table.Rows
                        ' A+B=Table.K+L: a row of Table whose K is the row's A and whose L its B (e.g. an article in a warehouse)
                        Dim mine = eq(0).Split("+"c), theirs = target(1).Split("+"c)
                        Dim found = Function(x As DataRow) Enumerable.Range(0, mine.Length).All(Function(k) Matches(x(theirs(k)), r(mine(k)), "=")) AndAlso conds.All(Function(c) Matches(x(c(0)), c(1), c(2)))
                        Dim match = If(other Is Nothing OrElse Not other.Columns.Contains(src), Nothing, If(kind = "last", other.Rows.Cast(Of DataRow)().LastOrDefault(found), other.Rows.Cast(Of DataRow)().FirstOrDefault(found)))
                        If match IsNot Nothing Then
                            r(out) = match(src)
                        ElseIf r(out) Is DBNull.Value AndAlso table.Columns(out).DataType Is GetType(String) Then
                            r(out) = ""
                        End If
                    Next
                Next
                Return table
            Case "add", "default"
                For Each pair In arg.Split(","c)
                    Dim kv = pair.Split("="c)
                    Dim flag As Boolean, number As Decimal
                    Dim value As Object = kv(1)
                    If Boolean.TryParse(kv(1), flag) Then
                        value = flag
                    ElseIf Decimal.TryParse(kv(1), NumberStyles.Number, Invariant, number) Then
                        value = number
                    End If
                    If Not table.Columns.Contains(kv(0)) Then table.Columns.Add(kv(0), value.GetType())
                    For Each r As DataRow In table.Rows
                        ' default: only where the row has no value (e.g. a field the screen doesn't send)
                        If kind = "add" OrElse r(kv(0)) Is DBNull.Value Then r(kv(0)) = value
                    Next
                Next
                Return table
            Case "each"
                ' each:Col=Table.Key/Src>Out,..[/C=V,..]: as join:, but a row for each stored row of Table that
                ' matches (a row matching none is dropped), e.g. a promotion once for each article of its group.
                Dim spec = arg.Split("/"c)
                Dim eq = spec(0).Split("="c)
                ' Table.Key splits at its last dot, so Table may be a document's lines (e.g. GrupoUndMedida.LINE).
                Dim target = {eq(1).Substring(0, eq(1).LastIndexOf("."c)), eq(1).Substring(eq(1).LastIndexOf("."c) + 1)}
                Dim other = Store.Tables(target(0))
                Dim conds = If(spec.Length > 2, spec(2).Split(","c).Select(Function(c) c.Split("="c)).ToArray(), New String()() {})
                Dim items = spec(1).Split(","c).Select(Function(i) i.Split(">"c)).Where(Function(link) other IsNot Nothing AndAlso other.Columns.Contains(link(0))).ToList()
                Dim result = table.Clone()
                For Each link In items
                    If Not result.Columns.Contains(link.Last()) Then result.Columns.Add(link.Last(), other.Columns(link(0)).DataType)
                Next
                If other Is Nothing Then Return result
                For Each r As DataRow In table.Rows
                    For Each match In other.Rows.Cast(Of DataRow)().Where(Function(x) Matches(x(target(1)), r(eq(0)), "=") AndAlso conds.All(Function(c) Matches(x(c(0)), c(1), "=")))
                        Dim row = result.NewRow()
                        For Each c As DataColumn In table.Columns
                            row(c.ColumnName) = r(c)
                        Next
                        For Each link In items
                            row(link.Last()) = match(link(0))
                        Next
                        result.Rows.Add(row)
                    Next
                Next
                Return result
            Case "names"
                ' names:A,B,..>Out: Out lists, comma-separated, the names of the Boolean columns A, B, .. that are True
                ' (e.g. a promotion's valid days).
                Dim io = arg.Split(">"c)
                Dim cols = io(0).Split(","c)
                If Not table.Columns.Contains(io(1)) Then table.Columns.Add(io(1), GetType(String))
                For Each r As DataRow In table.Rows
                    r(io(1)) = String.Join(",", cols.Where(Function(c) table.Columns.Contains(c) AndAlso TypeOf r(c) Is Boolean AndAlso CBool(r(c))))
                Next
                Return table
            Case "copy"
                ' A further /C=V,.. copies only in the rows whose C is V (e.g. a wallet's amounts in its own currency).
                Dim spec = arg.Split("/"c)
                Dim conds = If(spec.Length > 1, spec(1).Split(","c).Select(Function(c) c.Split("="c)).ToArray(), New String()() {})
                For Each pair In spec(0).Split(","c)
                    Dim kv = pair.Split(">"c)
                    If Not table.Columns.Contains(kv(1)) Then table.Columns.Add(kv(1), table.Columns(kv(0)).DataType)
                    For Each r As DataRow In table.Rows
                        If conds.All(Function(c) Matches(r(c(0)), c(1), "=")) Then r(kv(1)) = r(kv(0))
                    Next
                Next
                Return table
            Case "append"
                ' append:Table/Src>Out,..[/C=V,..]: the stored rows of Table (whose C is V) added, each under this
                ' table's columns of the same names and Src under Out (e.g. the supplier invoices saved here).
                Dim spec = arg.Split("/"c)
                Dim other = Store.Tables(spec(0))
                If other Is Nothing Then Return table
                Dim renames = spec(1).Split(","c).Select(Function(p) p.Split(">"c)).ToDictionary(Function(p) p(1), Function(p) p(0))
                Dim conds = If(spec.Length > 2, spec(2).Split(","c).Select(Function(c) c.Split("="c)).ToArray(), New String()() {})
                For Each o In other.Rows.Cast(Of DataRow)().Where(Function(x) conds.All(Function(c) Matches(x(c(0)), c(1), "="))).ToList()
                    Dim row = AddRow(table)
                    For Each c As DataColumn In table.Columns
                        Dim src = If(renames.ContainsKey(c.ColumnName), renames(c.ColumnName), c.ColumnName)
                        If other.Columns.Contains(src) Then row(c) = o(src)
                    Next
                Next
                Return table
            Case "except"
                Dim spec = arg.Split("/"c)
                Dim other = Store.Tables(spec(0))
                Dim cols = spec(1).Split(","c)
                If other Is Nothing OrElse Not cols.All(Function(c) other.Columns.Contains(c)) Then Return table
                For Each r In table.Rows.Cast(Of DataRow)().Where(Function(x) other.Rows.Cast(Of DataRow)().Any(Function(o) cols.All(Function(c) Matches(o(c), x(c), "=")))).ToList()
                    table.Rows.Remove(r)
                Next
                Return table
            Case "only"
                Dim spec = arg.Split("/"c)
                Dim other = Store.Tables(spec(0))
                Dim cols = spec(1).Split(","c)
                Dim conds = If(spec.Length > 2, spec(2).Split(","c).Select(Function(c) c.Split("="c)).ToArray(), New String()() {})
                Dim keys = If(other Is Nothing, New List(Of DataRow), other.Rows.Cast(Of DataRow)().Where(Function(o) conds.All(Function(c) Matches(o(c(0)), c(1), "="))).ToList())
                For Each r In table.Rows.Cast(Of DataRow)().Where(Function(x) Not keys.Any(Function(o) cols.All(Function(c) Matches(o(c), x(c), "=")))).ToList()
                    table.Rows.Remove(r)
                Next
                Return table
            Case "times"
                ' times:A*B>Out,..: each row's Out is its A times its B (e.g. a quantity at its unit cost); A-B: A less B
                ' (e.g. the stock a void would leave); A+B: A plus B (e.g. a void putting back what its document took out);
                ' A/B: A over B (e.g. a line's amount per unit)
                For Each pair In arg.Split(","c)
                    Dim io = pair.Split(">"c)
                    Dim f = io(0).Split("*"c, "-"c, "+"c, "/"c)
                    Dim less = io(0).Contains("-")
                    Dim plus = io(0).Contains("+")
                    Dim per = io(0).Contains("/")
                    If Not table.Columns.Contains(io(1)) Then table.Columns.Add(io(1), GetType(Decimal))
                    For Each r As DataRow In table.Rows
                        If r(f(0)) IsNot DBNull.Value AndAlso r(f(1)) IsNot DBNull.Value Then r(io(1)) = If(less, System.Convert.ToDecimal(r(f(0))) - System.Convert.ToDecimal(r(f(1))), If(plus, System.Convert.ToDecimal(r(f(0))) + System.Convert.ToDecimal(r(f(1))), If(per, System.Convert.ToDecimal(r(f(0))) / System.Convert.ToDecimal(r(f(1))), System.Convert.ToDecimal(r(f(0))) * System.Convert.ToDecimal(r(f(1))))))
                    Next
                Next
                Return table
            Case "days"
                ' days:Col>Out: the whole days from the row's Col to today (e.g. since an article's last purchase)
                Dim io = arg.Split(">"c)
                If Not table.Columns.Contains(io(1)) Then table.Columns.Add(io(1), GetType(Decimal))
                For Each r As DataRow In table.Rows
                    If TypeOf r(io(0)) Is Date Then r(io(1)) = CDec((Date.Today - CDate(r(io(0))).Date).Days)
                Next
                Return table
            Case "cols"
                Dim keep = arg.Split(","c)
                Dim shaped As New DataTable(table.TableName)
                For Each c In keep
                    shaped.Columns.Add(c, If(table.Columns.Contains(c), table.Columns(c).DataType, GetType(String)))
                Next
                For Each r As DataRow In table.Rows
                    shaped.Rows.Add(keep.Select(Function(c) If(table.Columns.Contains(c), r(c), DBNull.Value)).ToArray())
                Next
                Return shaped
            Case "as"
                For Each pair In arg.Split(","c)
                    Dim kv = pair.Split(">"c)
                    table.Columns(kv(0)).ColumnName = kv(1)
                Next
                Return table
            Case Else
                Return Aggregate(table, [step])
        End Select
    End Function

    ' opening:Balance>Out=Table.Amount/Key,../Col=Val,..  each row's Out is its Balance less the signed Amount of the
    ' stored rows of Table that match it in the Key columns and match the call's arguments (through the spec's map:,
    ' e.g. from the range's start on): the balance before the range's first movement. Rows whose Col is one of the
    ' values count negative (debits), the others positive.
    Private Function Opening(table As DataTable, spec As String, op As Operation, args As Object(), route As Dictionary(Of String, String), map As Dictionary(Of String, String)) As DataTable
        Dim parts = spec.Split("/"c)
        Dim head = parts(0).Split("="c)
        Dim io = head(0).Split(">"c)
        ' Table.Amount: the table's name may hold a dot itself (a document's lines, e.g. PagoProveedor.DOC).
        Dim dot = head(1).LastIndexOf("."c)
        Dim source = {head(1).Substring(0, dot), head(1).Substring(dot + 1)}
        Dim moves = Store.Tables(source(0))
        Dim keys = parts(1).Split(","c)
        Dim negCol = If(parts.Length > 2, parts(2).Split("="c)(0), Nothing)
        Dim negatives = If(parts.Length > 2, parts(2).Split("="c)(1).Split(","c), New String() {})
        If Not table.Columns.Contains(io(1)) Then table.Columns.Add(io(1), GetType(Decimal))
        Dim rows = If(moves Is Nothing, New List(Of DataRow), Filter(moves, op, args, route, map))
        ' Col!=Val,..: only the rows whose Col is none of the values count (a line's Col: its document's, the row of the
        ' table its name's head names with the same first column), e.g. the payments not voided.
        If negCol IsNot Nothing AndAlso negCol.EndsWith("!") Then
            negCol = negCol.TrimEnd("!"c)
            Dim owner = Store.Tables(source(0).Split("."c)(0))
            Dim id = owner.Columns(0).ColumnName
            Dim docValue = Function(m As DataRow) If(moves.Columns.Contains(negCol), m(negCol), owner.Rows.Cast(Of DataRow)().Where(Function(h) Matches(h(id), m(id), "=")).Select(Function(h) h(negCol)).FirstOrDefault())
            rows = rows.Where(Function(m) Not negatives.Contains(System.Convert.ToString(docValue(m)).Trim(), StringComparer.OrdinalIgnoreCase)).ToList()
            negCol = Nothing
        End If
        For Each r As DataRow In table.Rows
            Dim moved = rows.Where(Function(m) keys.All(Function(k) KeyMatches(m, r, k))).Sum(Function(m) If(m(source(1)) Is DBNull.Value, 0D, System.Convert.ToDecimal(m(source(1)))) * If(negCol IsNot Nothing AndAlso negatives.Contains(System.Convert.ToString(m(negCol)).Trim(), StringComparer.OrdinalIgnoreCase), -1D, 1D))
            r(io(1)) = If(r(io(0)) Is DBNull.Value, 0D, System.Convert.ToDecimal(r(io(0)))) - moved
        Next
        Return table
    End Function

    ' An opening's key: K, the movement's K equal to the row's; A>=B (>, <, <=), the movement's A against the row's B,
    ' dates to the minute (e.g. DocDate>=DocDate: the movements from the row's own day on, or from its own sale on);
    ' A+T: the movement's day A at its time of day T (e.g. DocDate+Hora, a stock movement's moment).
    Private Shared Function KeyMatches(m As DataRow, r As DataRow, key As String) As Boolean
        Dim k = Regex.Match(key, "^(.+?)(>=|<=|>|<)(.+)$")
        If Not k.Success Then Return Matches(m(key), r(key), "=")
        Dim at = k.Groups(1).Value.Split("+"c)
        Dim a = m(at(0)), b = r(k.Groups(3).Value), cmp = k.Groups(2).Value
        Dim t As TimeSpan
        If at.Length > 1 AndAlso TypeOf a Is Date AndAlso TimeSpan.TryParse(System.Convert.ToString(m(at(1)), Invariant), t) Then a = CDate(a).Date.Add(t)
        If Not (TypeOf a Is Date AndAlso TypeOf b Is Date) Then Return Matches(a, b, cmp)
        Dim c = CDate(a).CompareTo(CDate(b))
        Return If(cmp = ">=", c >= 0, If(cmp = ">", c > 0, If(cmp = "<", c < 0, c <= 0)))
    End Function

    ' rank:Col/Param=Val/Count  the rows by Col, most first (least first when the call's Param is Val), the first Count
    ' of them when the call's Count argument is a number (e.g. a top of sales, TODOS: all).
    Private Shared Function Rank(table As DataTable, spec As String, op As Operation, args As Object()) As DataTable
        Dim parts = spec.Split("/"c)
        Dim arg = Function(name As String) Enumerable.Range(0, op.Parameters.Length).Where(Function(i) String.Equals(op.Parameters(i).Name, name, StringComparison.OrdinalIgnoreCase)).Select(Function(i) System.Convert.ToString(args(i), Invariant)).FirstOrDefault()
        Dim least = parts.Length > 1 AndAlso String.Equals(arg(parts(1).Split("="c)(0)), parts(1).Split("="c)(1), StringComparison.OrdinalIgnoreCase)
        Dim n As Integer
        Dim count = If(parts.Length > 2 AndAlso Integer.TryParse(arg(parts(2)), n), n, Integer.MaxValue)
        Dim key = Function(r As DataRow) If(r(parts(0)) Is DBNull.Value, 0D, System.Convert.ToDecimal(r(parts(0))))
        Dim rows = table.Rows.Cast(Of DataRow)()
        Dim result = table.Clone()
        For Each r In If(least, rows.OrderBy(key), rows.OrderByDescending(key)).Take(count).ToList()
            result.ImportRow(r)
        Next
        Return result
    End Function

    ' group/sum/count/avg/first steps written together, e.g. "group:NomCaja/sum:Total,TotalUsd" (first: the group's first row's)
    Private Shared Function Aggregate(table As DataTable, spec As String) As DataTable
        Dim groupCols As New List(Of String)
        Dim outs As New List(Of Tuple(Of String, String, String)) ' kind, source, output
        For Each part In spec.Split("/"c)
            Dim colon = part.IndexOf(":"c)
            Dim kind = part.Substring(0, colon)
            For Each item In part.Substring(colon + 1).Split(","c)
                If item = "" Then Continue For
                Dim io = item.Split(">"c)
                If kind = "group" Then groupCols.Add(io(0)) Else outs.Add(Tuple.Create(kind, io(0), io(io.Length - 1)))
            Next
        Next
        Dim result As New DataTable(table.TableName)
        For Each g In groupCols
            result.Columns.Add(g, table.Columns(g).DataType)
        Next
        For Each o In outs
            result.Columns.Add(o.Item3, If(o.Item1 = "count", GetType(Integer), GetType(Decimal)))
        Next
        ' A date groups by its day (e.g. a day's sales of an article, whatever their times).
        Dim groups = table.Rows.Cast(Of DataRow)().GroupBy(Function(r) String.Join(ChrW(1), groupCols.Select(Function(g) System.Convert.ToString(If(TypeOf r(g) Is Date, CDate(r(g)).Date, r(g)), Invariant))))
        Dim any = False
        For Each grp In groups
            any = True
            Dim row = result.NewRow()
            For Each g In groupCols
                row(g) = If(TypeOf grp.First()(g) Is Date, CDate(grp.First()(g)).Date, grp.First()(g))
            Next
            For Each o In outs
                row(o.Item3) = Compute(o.Item1, o.Item2, grp.ToList())
            Next
            result.Rows.Add(row)
        Next
        If Not any AndAlso groupCols.Count = 0 Then
            Dim row = result.NewRow()
            For Each o In outs
                row(o.Item3) = Compute(o.Item1, o.Item2, New List(Of DataRow))
            Next
            result.Rows.Add(row)
        End If
        Return result
    End Function

    Private Shared Function Compute(kind As String, source As String, rows As List(Of DataRow)) As Object
        Dim values = rows.Where(Function(r) source = "*" OrElse r(source) IsNot DBNull.Value).ToList()
        Select Case kind
            Case "count" : Return If(source = "*", values.Count, values.Select(Function(r) System.Convert.ToString(r(source), Invariant)).Distinct().Count())
            Case "avg" : Return If(values.Count = 0, 0D, values.Average(Function(r) System.Convert.ToDecimal(r(source))))
            Case "first" : Return If(values.Count = 0, 0D, System.Convert.ToDecimal(values(0)(source)))
            Case Else : Return values.Sum(Function(r) System.Convert.ToDecimal(r(source)))
        End Select
    End Function

    ' ---- Create / Update ----

    ' Stores the call's rows and returns the stored key (the document number for a new document).
    Private Function Upsert(op As Operation, args As Object(), entity As String, route As Dictionary(Of String, String), map As Dictionary(Of String, String)) As Object
        Dim keyCol = Opt(route, "key")
        Dim tableData = args.Where(Function(a) TypeOf a Is DataSet OrElse TypeOf a Is DataTable).ToList()
        ' Plain arguments make a row of the entity; beside table data, of the route's args= table (a header sent
        ' as arguments beside its lines).
        Dim argsKey As Object = Nothing
        Dim written As New List(Of DataRow), added As New List(Of DataRow)
        For Each argsTable In If(tableData.Count = 0, {entity}, If(Opt(route, "args") Is Nothing, {}, {Opt(route, "args")}))
            Dim table = EnsureTable(argsTable)
            Dim values As New List(Of KeyValuePair(Of String, Object))
            Dim signs As New Dictionary(Of String, Decimal)(StringComparer.OrdinalIgnoreCase)
            For i As Integer = 0 To op.Parameters.Length - 1
                Dim p = op.Parameters(i)
                If TypeOf args(i) Is DataSet OrElse TypeOf args(i) Is DataTable Then Continue For
                Dim column As String = Nothing
                If Not map.TryGetValue(p.Name, column) Then column = p.Name
                If column = "-" Then Continue For
                ' "+Col" / "-Col": the amount is added to / taken from the stored one instead of replacing it.
                If column.Length > 1 AndAlso (column(0) = "+"c OrElse column(0) = "-"c) Then
                    signs(column.Substring(1)) = If(column(0) = "+"c, 1D, -1D)
                    column = column.Substring(1)
                End If
                If Not table.Columns.Contains(column) Then table.Columns.Add(column, If(Nullable.GetUnderlyingType(p.ParameterType), p.ParameterType))
                values.Add(New KeyValuePair(Of String, Object)(column, If(args(i), DBNull.Value)))
            Next
            Dim keys = KeyColumns(keyCol, If(values.Count > 0, values(0).Key, Nothing), Function(c) values.Any(Function(v) String.Equals(v.Key, c, StringComparison.OrdinalIgnoreCase)))
            Dim row = FindOrAdd(table, keys, Function(c) values.First(Function(v) String.Equals(v.Key, c, StringComparison.OrdinalIgnoreCase)).Value)
            For Each v In values
                If signs.ContainsKey(v.Key) Then
                    row(v.Key) = If(row(v.Key) Is DBNull.Value, 0D, System.Convert.ToDecimal(row(v.Key))) + signs(v.Key) * System.Convert.ToDecimal(v.Value)
                Else
                    row(v.Key) = v.Value
                End If
            Next
            argsKey = If(keys.Count = 0, Nothing, row(keys(0)))
            written.Add(row)
        Next
        If tableData.Count = 0 Then
            If Opt(route, "post") IsNot Nothing Then Post(op, args, Opt(route, "post"), written)
            Return argsKey
        End If

        ' DataSet / DataTable arguments: the first table is the entity (upserted by key), the others are its
        ' lines (stored under their own names, replacing the lines of the same document).
        Dim sourceTables As New List(Of DataTable)
        For Each a In tableData
            If TypeOf a Is DataSet Then sourceTables.AddRange(CType(a, DataSet).Tables.Cast(Of DataTable)()) Else sourceTables.Add(CType(a, DataTable))
        Next
        If Opt(route, "unpivot") IsNot Nothing AndAlso sourceTables.Count > 0 Then sourceTables(0) = Unpivot(sourceTables(0), Opt(route, "unpivot"))
        Dim names = If(Opt(route, "tables"), "").Split(";"c)
        Dim docCol = Opt(route, "doc")
        If docCol Is Nothing AndAlso op.ReturnType Is GetType(String()) AndAlso sourceTables.Count > 0 AndAlso sourceTables(0).Columns.Count > 0 Then docCol = sourceTables(0).Columns(0).ColumnName
        Dim docNumber As Object = Nothing
        Dim newDoc As Boolean = False
        Dim voidSpec = If(Opt(route, "void"), "").Split("/"c)
        Dim firstKey As Object = Nothing
        Dim firstKeyCol As String = Nothing
        For t As Integer = 0 To sourceTables.Count - 1
            Dim src = sourceTables(t)
            Dim name = If(t < names.Length AndAlso names(t) <> "", names(t).Split("|"c)(0).Split("="c).Last().Trim(), If(t = 0, entity, entity & "." & src.TableName))
            ' A save's steps after a table's name in tables= (copy:, as:, cols:) shape the sent rows as that table keeps them.
            If t < names.Length Then
                For Each s In names(t).Split("|"c).Skip(1)
                    src = Apply(src, s.Trim())
                Next
            End If
            Dim table = EnsureTable(name)
            ' Beside an args= header, the sent tables are its lines (but for one stored in the header's own table).
            Dim isHead = t = 0 AndAlso (Opt(route, "args") Is Nothing OrElse String.Equals(name, Opt(route, "args"), StringComparison.OrdinalIgnoreCase))
            If isHead AndAlso Not table.ExtendedProperties.ContainsKey("name") Then table.ExtendedProperties("name") = src.TableName
            If isHead AndAlso Opt(route, "replace") = "table" Then table.Rows.Clear()
            ' replace=match: only the stored rows the call's plain arguments match (e.g. a voucher's lines, by its number).
            If isHead AndAlso Opt(route, "replace") = "match" Then
                For Each old In Filter(table, op, args, route, map)
                    table.Rows.Remove(old)
                Next
            End If
            For Each c As DataColumn In src.Columns
                If Not table.Columns.Contains(c.ColumnName) Then table.Columns.Add(c.ColumnName, c.DataType)
            Next
            If docCol IsNot Nothing AndAlso src.Columns.Contains(docCol) Then
                For Each r As DataRow In src.Rows
                    If r.RowState = DataRowState.Deleted Then Continue For
                    Dim v = r(docCol)
                    ' A new document's lines take its number, whatever they were sent with (e.g. the order's, in a
                    ' receipt made from an order); so does a void sent under the number of the document it voids.
                    If v Is DBNull.Value OrElse System.Convert.ToString(v) = "" OrElse System.Convert.ToString(v) = "0" OrElse (t > 0 AndAlso newDoc) OrElse (isHead AndAlso IsVoid(r, voidSpec)) Then
                        If docNumber Is Nothing Then docNumber = NextNumber(name, docCol)
                        If t = 0 Then newDoc = True
                        r(docCol) = System.Convert.ChangeType(docNumber, src.Columns(docCol).DataType, Invariant)
                    End If
                Next
            End If
            ' number=Col: each row sent without a Col gets its own number in the table it is stored in.
            If Opt(route, "number") IsNot Nothing AndAlso src.Columns.Contains(Opt(route, "number")) Then Number(src, table, Opt(route, "number"))
            If src.Columns.Count = 0 Then Continue For
            Dim key = src.Columns(0).ColumnName
            ' key=* : every column is the key (a row is new unless the same row is stored).
            Dim keys = KeyColumns(If(isHead, If(keyCol = "*", String.Join(",", src.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName)), keyCol), Nothing), key, Function(c) src.Columns.Contains(c))
            Dim live = src.Rows.Cast(Of DataRow)().Where(Function(r) r.RowState <> DataRowState.Deleted).ToList()
            ' A line sent without its document's key (a new document's first lines) takes the one stored above.
            If t = 0 Then firstKeyCol = key
            If t > 0 AndAlso firstKey IsNot Nothing AndAlso String.Equals(key, firstKeyCol, StringComparison.OrdinalIgnoreCase) Then
                For Each r In live.Where(Function(x) x(key) Is DBNull.Value)
                    r(key) = firstKey
                Next
            End If
            If Not isHead Then
                Dim docs = live.Select(Function(r) System.Convert.ToString(r(key), Invariant)).Distinct().ToList()
                For Each old In table.Rows.Cast(Of DataRow)().Where(Function(r) docs.Contains(System.Convert.ToString(r(key), Invariant))).ToList()
                    table.Rows.Remove(old)
                Next
            End If
            For Each r In live
                Dim count = table.Rows.Count
                Dim row = If(isHead, FindOrAdd(table, keys, Function(c) r(c)), AddRow(table))
                For Each c As DataColumn In src.Columns
                    row(c.ColumnName) = r(c)
                Next
                If firstKey Is Nothing Then firstKey = r(key)
                written.Add(row)
                If isHead AndAlso IsVoid(r, voidSpec) Then MarkVoided(table, If(docCol, key), row, voidSpec)
                If isHead AndAlso table.Rows.Count > count Then added.Add(row)
            Next
        Next
        If Opt(route, "post") IsNot Nothing Then Post(op, args, Opt(route, "post"), written)
        If Opt(route, "created") IsNot Nothing Then Created(op, args, Opt(route, "created"), added)
        If Opt(route, "mark") IsNot Nothing AndAlso written.Count > 0 Then Mark(Opt(route, "mark"), written.Where(Function(r) r.Table Is written(0).Table).ToList())
        Return If(docNumber, If(argsKey, firstKey))
    End Function

    ' mark=Table/Key,../Col=Val,..: each head a save stored sets each Col to Val in Table's rows whose Key columns hold
    ' its values, e.g. a received transfer closing the transfer it receives.
    Private Sub Mark(spec As String, heads As List(Of DataRow))
        Dim parts = spec.Split("/"c)
        Dim target = Store.Tables(parts(0))
        Dim keys = parts(1).Split(","c)
        If target Is Nothing OrElse Not keys.All(Function(k) target.Columns.Contains(k)) Then Return
        For Each h In heads.Where(Function(x) keys.All(Function(k) x.Table.Columns.Contains(k)))
            For Each t In target.Rows.Cast(Of DataRow)().Where(Function(x) keys.All(Function(k) Matches(x(k), h(k), "="))).ToList()
                For Each kv In parts(2).Split(","c).Select(Function(p) p.Split("="c))
                    t(kv(0)) = kv(1)
                Next
            Next
        Next
    End Sub

    ' void=Col=Val/Ref/Col=Val,..: a head sent with Col Val is a void, a new document whatever number it was sent with.
    Private Shared Function IsVoid(r As DataRow, spec As String()) As Boolean
        If spec.Length < 3 Then Return False
        Dim cond = spec(0).Split("="c)
        Return r.Table.Columns.Contains(cond(0)) AndAlso Matches(r(cond(0)), cond(1), "=")
    End Function

    ' The stored document a void names in its Ref, marked with the void= values ('#': the void's number), e.g.
    ' annulled and closed.
    Private Shared Sub MarkVoided(table As DataTable, keyCol As String, voidRow As DataRow, spec As String())
        If Not table.Columns.Contains(spec(1)) OrElse System.Convert.ToString(voidRow(spec(1)), Invariant).Trim() = "" Then Return
        For Each voided In table.Rows.Cast(Of DataRow)().Where(Function(x) x IsNot voidRow AndAlso Matches(x(keyCol), voidRow(spec(1)), "=")).ToList()
            For Each pair In spec(2).Split(","c)
                Dim kv = pair.Split("="c)
                If table.Columns.Contains(kv(0)) Then voided(kv(0)) = If(kv(1) = "#", voidRow(keyCol), kv(1))
            Next
        Next
    End Sub

    ' unpivot=Keep,../NameCol>ValueCol: a grid sent with one column per item becomes one row per kept key and item
    ' (the item's column name in NameCol, its cell in ValueCol).
    Private Shared Function Unpivot(src As DataTable, spec As String) As DataTable
        Dim parts = spec.Split("/"c)
        Dim keep = parts(0).Split(","c)
        Dim io = parts(1).Split(">"c)
        Dim items = src.Columns.Cast(Of DataColumn)().Where(Function(c) Not keep.Contains(c.ColumnName, StringComparer.OrdinalIgnoreCase)).ToList()
        Dim result As New DataTable(src.TableName)
        For Each k In keep
            result.Columns.Add(k, src.Columns(k).DataType)
        Next
        result.Columns.Add(io(0), GetType(String))
        result.Columns.Add(io(1), If(items.Count > 0, items(0).DataType, GetType(String)))
        For Each r As DataRow In src.Rows
            If r.RowState = DataRowState.Deleted Then Continue For
            For Each c In items
                result.Rows.Add(keep.Select(Function(k) r(k)).Concat({c.ColumnName, r(c)}).ToArray())
            Next
        Next
        Return result
    End Function

    ' do=set with set=Col=A*B,..: each matching row of the entity (or of each table in tables=) gets Col = A times B,
    ' A and B being its own columns or the call's arguments (e.g. a price recomputed from a new rate).
    Private Sub SetValues(op As Operation, args As Object(), entity As String, route As Dictionary(Of String, String), map As Dictionary(Of String, String))
        For Each name In If(Opt(route, "tables"), entity).Split(";"c)
            Dim table = Store.Tables(name.Trim())
            If table Is Nothing Then Continue For
            For Each r In Filter(table, op, args, route, map)
                For Each assignment In Opt(route, "set").Split(","c)
                    Dim eq = assignment.Split("="c)
                    If Not table.Columns.Contains(eq(0)) Then Continue For
                    ' Col=A (no '*'): the call's argument A (its new value, e.g. a void's reason), else A's column's value,
                    ' 'now' the time, or the text A when it names neither.
                    If Not eq(1).Contains("*") Then
                        Dim a = eq(1).Trim()
                        r(eq(0)) = If(ArgOf(a, op, args), If(ValueOf(a, r, op, args), If(a = "now", CObj(Date.Now), a)))
                        Continue For
                    End If
                    Dim factors = eq(1).Split("*"c).Select(Function(f) Operand(f.Trim(), r, op, args)).ToList()
                    If factors.Any(Function(f) f Is Nothing) Then Continue For
                    ' kept to the stored value's decimals, as a numeric column keeps its scale
                    Dim scale = If(TypeOf r(eq(0)) Is Decimal, (Decimal.GetBits(CDec(r(eq(0))))(3) >> 16) And &HFF, 2)
                    r(eq(0)) = Math.Round(factors.Aggregate(1D, Function(acc, f) acc * f.Value), scale)
                Next
            Next
        Next
    End Sub

    Private Shared Function Operand(name As String, r As DataRow, op As Operation, args As Object()) As Decimal?
        If r.Table.Columns.Contains(name) Then Return If(r(name) Is DBNull.Value, Nothing, CType(System.Convert.ToDecimal(r(name)), Decimal?))
        For i As Integer = 0 To op.Parameters.Length - 1
            If String.Equals(op.Parameters(i).Name, name, StringComparison.OrdinalIgnoreCase) AndAlso args(i) IsNot Nothing Then Return System.Convert.ToDecimal(args(i))
        Next
        Return Nothing
    End Function

    ' A name's value for a row: its column's, else the call's argument's; Nothing when it names neither.
    Private Shared Function ValueOf(name As String, r As DataRow, op As Operation, args As Object()) As Object
        If r.Table.Columns.Contains(name) Then Return r(name)
        Return ArgOf(name, op, args)
    End Function

    ' A name's value among the call's plain arguments; Nothing when none is named so.
    Private Shared Function ArgOf(name As String, op As Operation, args As Object()) As Object
        For i As Integer = 0 To op.Parameters.Length - 1
            If String.Equals(op.Parameters(i).Name, name, StringComparison.OrdinalIgnoreCase) AndAlso args(i) IsNot Nothing AndAlso Not (TypeOf args(i) Is DataSet OrElse TypeOf args(i) Is DataTable) Then Return args(i)
        Next
        Return Nothing
    End Function

    ' post=Table/Src:Key,..,Src:+Col,..;..: each row a write stored (a save's sent rows, or the row its plain arguments
    ' wrote) that has every Src (its column, else the call's argument) adds its Src:+Col amount to (or Src:-Col takes
    ' it from) Col of the stored rows of Table whose Key equals its Src (Key=Val: whose Key is Val), e.g. a vault
    ' outflow's lines taking from the box's balance per currency. A further /Log:Amount,Col=Src,.. records each
    ' amount posted as a row of Log: the Key columns, the amount under Amount, and each Col as Src's value (its
    ' column, else the call's argument; 'now' the time; else the text Src), e.g. a wallet's draw on its group's pool.
    ' Table<Name posts only the rows stored in Name (e.g. a document's LOTES); Src==Val only the rows whose Src (its
    ' column, else its document's, the first row written) is Val (e.g. an adjustment's type). Col<Src: a row bringing
    ' an amount in where none of Table matches makes one, with its Key values and each Col as Src's value (as a
    ' Log's; Other.Col: that of Other's row with its Key values, e.g. a bin's name), e.g. a receipt's new lot.
    Private Sub Post(op As Operation, args As Object(), spec As String, rows As List(Of DataRow))
        For Each entry In spec.Split(";"c)
            Dim parts = entry.Split("/"c)
            Dim scope = parts(0).Split("<"c)
            Dim target = Store.Tables(scope(0).Trim())
            If target Is Nothing Then Continue For
            Dim pairs = parts(1).Split(","c).Select(Function(p) p.Trim()).ToList()
            Dim conditions = pairs.Where(Function(p) p.Contains("==")).Select(Function(p) p.Split({"=="}, StringSplitOptions.None)).ToList()
            Dim fixedKeys = pairs.Where(Function(p) p.Contains("=") AndAlso Not p.Contains("==")).Select(Function(p) p.Split("="c)).ToList()
            Dim links = pairs.Where(Function(p) p.Contains(":")).Select(Function(p) p.Split(":"c)).ToList()
            Dim fresh = pairs.Where(Function(p) p.Contains("<")).Select(Function(p) p.Split("<"c)).ToList()
            Dim head = rows.FirstOrDefault()
            For Each r In rows
                If scope.Length > 1 AndAlso Not (r.Table.TableName = scope(1) OrElse r.Table.TableName.EndsWith("." & scope(1))) Then Continue For
                If Not conditions.All(Function(c) Matches(If(PostValue(c(0), r, head, op, args), DBNull.Value), c(1), "=")) Then Continue For
                Dim values = links.Select(Function(l) ValueOf(l(0), r, op, args)).ToList()
                If values.Any(Function(v) v Is Nothing OrElse v Is DBNull.Value) Then Continue For
                Dim matching = target.Rows.Cast(Of DataRow)().Where(Function(t) fixedKeys.All(Function(f) target.Columns.Contains(f(0)) AndAlso Matches(t(f(0)), f(1), "=")) AndAlso
                    Enumerable.Range(0, links.Count).All(Function(i) links(i)(1).StartsWith("+") OrElse links(i)(1).StartsWith("-") OrElse (target.Columns.Contains(links(i)(1)) AndAlso Matches(t(links(i)(1)), values(i), "=")))).ToList()
                If matching.Count = 0 AndAlso fresh.Count > 0 AndAlso Enumerable.Range(0, links.Count).Any(Function(i) (links(i)(1).StartsWith("+") OrElse links(i)(1).StartsWith("-")) AndAlso If(links(i)(1)(0) = "+"c, 1D, -1D) * System.Convert.ToDecimal(values(i)) > 0) Then
                    Dim made = AddRow(target)
                    For i As Integer = 0 To links.Count - 1
                        If target.Columns.Contains(links(i)(1)) Then made(links(i)(1)) = values(i)
                    Next
                    For Each f In fresh.Where(Function(x) target.Columns.Contains(x(0)))
                        Dim other = f(1).Split("."c)
                        Dim source = If(other.Length = 2, Store.Tables(other(0)), Nothing)
                        Dim found = If(source Is Nothing, Nothing, source.Rows.Cast(Of DataRow)().FirstOrDefault(Function(o) Enumerable.Range(0, links.Count).All(Function(i) Not source.Columns.Contains(links(i)(1)) OrElse Matches(o(links(i)(1)), values(i), "="))))
                        made(f(0)) = If(source IsNot Nothing, If(found Is Nothing, DBNull.Value, found(other(1))), If(PostValue(f(1), r, head, op, args), DBNull.Value))
                    Next
                    matching.Add(made)
                End If
                For Each t In matching
                    For i As Integer = 0 To links.Count - 1
                        Dim col = links(i)(1)
                        If Not (col.StartsWith("+") OrElse col.StartsWith("-")) OrElse Not target.Columns.Contains(col.Substring(1)) Then Continue For
                        Dim stored = t(col.Substring(1))
                        t(col.Substring(1)) = If(stored Is DBNull.Value, 0D, System.Convert.ToDecimal(stored)) + If(col(0) = "+"c, 1D, -1D) * System.Convert.ToDecimal(values(i))
                        If parts.Length > 2 Then PostLog(op, args, parts(2), r, head, links, values, values(i))
                    Next
                Next
            Next
        Next
    End Sub

    ' A posted amount recorded as a row of the post's Log (see Post): the Key columns it has, the amount (-Amount:
    ' negated), each Col=Src ('today' the day; 'now' the time, as HH:mm in a text column; Src its document's too).
    Private Sub PostLog(op As Operation, args As Object(), spec As String, r As DataRow, head As DataRow, links As List(Of String()), values As List(Of Object), amount As Object)
        Dim parts = spec.Split(":"c)
        Dim table = EnsureTable(parts(0).Trim())
        Dim cells As New List(Of KeyValuePair(Of String, Object))
        For i As Integer = 0 To links.Count - 1
            If Not (links(i)(1).StartsWith("+") OrElse links(i)(1).StartsWith("-")) AndAlso (table.Columns.Count = 0 OrElse table.Columns.Contains(links(i)(1))) Then cells.Add(New KeyValuePair(Of String, Object)(links(i)(1), values(i)))
        Next
        For Each pair In parts(1).Split(","c)
            Dim kv = pair.Trim().Split("="c)
            If kv.Length = 1 Then
                cells.Add(New KeyValuePair(Of String, Object)(kv(0).TrimStart("-"c), If(kv(0).StartsWith("-"), CObj(-System.Convert.ToDecimal(amount)), amount)))
            ElseIf kv(1) = "now" AndAlso table.Columns.Contains(kv(0)) AndAlso table.Columns(kv(0)).DataType Is GetType(String) Then
                cells.Add(New KeyValuePair(Of String, Object)(kv(0), Date.Now.ToString("HH:mm", Invariant)))
            Else
                cells.Add(New KeyValuePair(Of String, Object)(kv(0), If(kv(1) = "now", CObj(Date.Now), If(kv(1) = "today", CObj(Date.Today), If(PostValue(kv(1), r, head, op, args), kv(1))))))
            End If
        Next
        AddValues(table, cells)
    End Sub

    ' A post's value for a row: its column's, else its document's (the first row written), else the call's argument's.
    Private Shared Function PostValue(name As String, r As DataRow, head As DataRow, op As Operation, args As Object()) As Object
        If Not r.Table.Columns.Contains(name) AndAlso head IsNot Nothing AndAlso head.Table.Columns.Contains(name) Then Return head(name)
        Return ValueOf(name, r, op, args)
    End Function

    ' created=Log/Col=Src,..: each row a save's first table adds (none was stored under its key) is also recorded as a
    ' row of Log, each Col as Src's value (its column, else the call's argument; 'now' the time; else the text Src),
    ' e.g. a new wallet's opening amount.
    Private Sub Created(op As Operation, args As Object(), spec As String, rows As List(Of DataRow))
        Dim parts = spec.Split("/"c)
        Dim table = EnsureTable(parts(0).Trim())
        For Each r In rows
            AddValues(table, parts(1).Split(","c).Select(Function(p) p.Split("="c)).Select(Function(kv) New KeyValuePair(Of String, Object)(kv(0).Trim(), If(kv(1) = "now", CObj(Date.Now), If(ValueOf(kv(1).Trim(), r, op, args), kv(1).Trim())))).ToList())
        Next
    End Sub

    ' log=Table/Col=Val,..: the write is also recorded as a new row of Table: the call's arguments under their
    ' parameter names, and the values given ("now": the time of the call), e.g. a wallet's movements.
    Private Sub Record(op As Operation, args As Object(), spec As String)
        Dim parts = spec.Split("/"c)
        Dim table = EnsureTable(parts(0))
        Dim values As New List(Of KeyValuePair(Of String, Object))
        For i As Integer = 0 To op.Parameters.Length - 1
            If args(i) Is Nothing OrElse TypeOf args(i) Is DataSet OrElse TypeOf args(i) Is DataTable Then Continue For
            values.Add(New KeyValuePair(Of String, Object)(op.Parameters(i).Name, args(i)))
        Next
        If parts.Length > 1 Then
            For Each pair In parts(1).Split(","c)
                Dim kv = pair.Split("="c)
                values.Add(New KeyValuePair(Of String, Object)(kv(0), If(kv(1) = "now", CObj(Date.Now), kv(1))))
            Next
        End If
        AddValues(table, values)
    End Sub

    ' A new row of the table with these values, adding the columns it lacks.
    Private Sub AddValues(table As DataTable, values As List(Of KeyValuePair(Of String, Object)))
        For Each v In values
            If Not table.Columns.Contains(v.Key) Then table.Columns.Add(v.Key, v.Value.GetType())
        Next
        Dim row = AddRow(table)
        For Each v In values
            row(v.Key) = v.Value
        Next
    End Sub

    Private Function EnsureTable(name As String) As DataTable
        If Not Store.Tables.Contains(name) Then Store.Tables.Add(name)
        Return Store.Tables(name)
    End Function

    Private Shared Function AddRow(table As DataTable) As DataRow
        Dim row = table.NewRow()
        table.Rows.Add(row)
        Return row
    End Function

    ' The route's key= columns ("A,B" composite, "-" none: always a new row) when the data has them, else the first.
    Private Shared Function KeyColumns(routeKey As String, first As String, has As Func(Of String, Boolean)) As List(Of String)
        If routeKey = "-" Then Return New List(Of String)
        If routeKey IsNot Nothing AndAlso routeKey.Split(","c).All(has) Then Return routeKey.Split(","c).ToList()
        Return If(first Is Nothing, New List(Of String), New List(Of String) From {first})
    End Function

    Private Shared Function FindOrAdd(table As DataTable, keys As List(Of String), valueOf As Func(Of String, Object)) As DataRow
        If keys.Count > 0 AndAlso keys.All(Function(k) valueOf(k) IsNot Nothing AndAlso valueOf(k) IsNot DBNull.Value) Then
            For Each r As DataRow In table.Rows
                If keys.All(Function(k) Matches(r(k), valueOf(k), "=")) Then Return r
            Next
        End If
        Return AddRow(table)
    End Function

    ' One more than the largest number in the key column (first column unless named), keeping its zero padding.
    Private Function NextNumber(entity As String, keyCol As String) As String
        Dim table = Store.Tables(entity)
        If table Is Nothing OrElse table.Columns.Count = 0 Then Return "1"
        Dim col = If(keyCol IsNot Nothing AndAlso table.Columns.Contains(keyCol), table.Columns(keyCol), table.Columns(0))
        Dim max As Long = 0
        Dim width As Integer = 0
        For Each r As DataRow In table.Rows
            Dim s = System.Convert.ToString(r(col), Invariant)
            Dim n As Long
            If Long.TryParse(s, n) AndAlso n >= max Then max = n : width = s.Length
        Next
        Return (max + 1).ToString(New String("0"c, Math.Max(width, 1)))
    End Function

    ' number=Col: a save's rows sent without a Col (empty or 0) numbered one each after the largest stored or sent.
    Private Shared Sub Number(src As DataTable, table As DataTable, col As String)
        Dim live = src.Rows.Cast(Of DataRow)().Where(Function(r) r.RowState <> DataRowState.Deleted).ToList()
        Dim max As Long = 0
        For Each v In live.Select(Function(r) r(col)).Concat(If(table.Columns.Contains(col), table.Rows.Cast(Of DataRow)().Select(Function(r) r(col)), Enumerable.Empty(Of Object)()))
            Dim n As Long
            If Long.TryParse(System.Convert.ToString(v, Invariant), n) AndAlso n > max Then max = n
        Next
        For Each r In live.Where(Function(x) System.Convert.ToString(x(col), Invariant) = "" OrElse System.Convert.ToString(x(col), Invariant) = "0")
            max += 1
            r(col) = System.Convert.ChangeType(max, src.Columns(col).DataType, Invariant)
        Next
    End Sub

    ' A write's answer as its callers test it: the route's ok= value ("#" = the stored key), else "0" for a String,
    ' {key, key} for a String() (callers test IsNumeric(x(0)) and show x(1), the document number), True for a Boolean.
    Private Shared Function Success(op As Operation, route As Dictionary(Of String, String), key As Object) As Object
        Dim ok = Opt(route, "ok")
        Dim keyText = If(key Is Nothing OrElse key Is DBNull.Value, "0", System.Convert.ToString(key, Invariant))
        If ok = "#" Then ok = keyText
        Dim rt = op.ReturnType
        If rt Is GetType(String()) Then Return New String() {If(ok, keyText), keyText}
        If rt Is GetType(Boolean) Then Return True
        Return Convert(If(ok, "0"), rt)
    End Function

    Private Shared Function Convert(value As Object, t As Type) As Object
        If t Is GetType(Void) Then Return Nothing
        If value Is Nothing OrElse value Is DBNull.Value Then
            If t Is GetType(String) Then Return ""
            Return If(t.IsValueType, Activator.CreateInstance(t), Nothing)
        End If
        If t.IsInstanceOfType(value) Then Return value
        Try
            Return System.Convert.ChangeType(value, If(Nullable.GetUnderlyingType(t), t), Invariant)
        Catch ex As Exception
            Return If(t.IsValueType, Activator.CreateInstance(t), Nothing)
        End Try
    End Function

End Class
