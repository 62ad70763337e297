' Brings an existing database schema up to the layout the rest of the program uses, by running a
' long fixed list of DDL and data statements each time Atualizar_Tabelas is called. Almost every
' change is a pair: an ALTER or CREATE that may fail because the column or table is already there,
' then an UPDATE that fills null values in that column with a default, so rows already holding
' values are left alone. Two shared connections are used: Conexao for most tables, and ConexaoK
' for log_comercio and a group of produto columns. One step walks produto through a client-side
' ADODB recordset to copy descriptions into composicao_produto, and a message box reports the end
' of the pass.
Imports ADODB

Partial Public Class frm_cad_acesso
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs every schema step in order and takes no input and returns nothing; the only signal to
    ''' the user is the closing message box. Each step tolerates an already-applied state, so the
    ''' routine can be called on a new or an old database. Order matters only where a later
    ''' statement relies on an earlier one, such as an UPDATE that needs the column its ALTER adds.
    ''' </summary>
    Sub Atualizar_Tabelas()
        ' From here on every error is discarded and execution moves to the next statement. This is
        ' what lets ALTER TABLE ADD fail harmlessly when a column already exists, CREATE do
        ' nothing for an existing table, and MODIFY fail on a table that does not exist yet. It
        ' also means an SQL typo, a dropped connection or a recordset failure is skipped without
        ' notice, and the completion message still appears.
        On Error Resume Next

        ' Widens id_mesa to 30 characters in both the live and the temporary item tables so they
        ' accept the same values; MODIFY rewrites the column definition, so rerunning it just
        ' reapplies the same type.
        Conexao.Execute("alter table comanda_b modify id_mesa varchar(30)")
        ' Where comanda_b_temp does not exist yet, this statement fails and is skipped; the CREATE
        ' further down then builds the table with id_mesa already at varchar(30), so the end state
        ' is the same either way.
        Conexao.Execute("alter table comanda_b_temp modify id_mesa varchar(30)")

        ' Pattern used throughout: add the column, then set a default only where it is null. On
        ' the first run the new column is null in every existing row, so all rows get the default.
        ' On later runs the ADD fails and the UPDATE matches only rows that still hold null. Here
        ' the default is an empty string.
        Conexao.Execute("alter table kardex add motivo_saida_estoque varchar(50)")
        Conexao.Execute("update kardex Set motivo_saida_estoque = '' where (motivo_saida_estoque is null)")

        ' Flags on empresa are three-character text, and this routine seeds them with the word
        ' 'Sim' or 'Nao'; this one starts as 'Nao' for every existing company row.
        Conexao.Execute("alter table empresa add indexar_cliente_comanda varchar(3)")
        Conexao.Execute("update empresa set indexar_cliente_comanda = 'Nao' where (indexar_cliente_comanda is null)")

        Conexao.Execute("alter table empresa add imprimir_separacao_de_produto varchar(3)")
        Conexao.Execute("update empresa set imprimir_separacao_de_produto = 'Nao' where (imprimir_separacao_de_produto is null)")

        ' double(8,2) holds eight digits in total with two after the decimal point, so values go
        ' up to 999999.99; this setting starts at 1.
        Conexao.Execute("alter table empresa add qtde_vias_assina double(8,2)")
        Conexao.Execute("update empresa set qtde_vias_assina = 1 where (qtde_vias_assina is null)")

        ' MODIFY replaces each column type in place, giving descricao_completa the TEXT type and
        ' desc_despesa 100 characters; running it again changes nothing.
        Conexao.Execute("alter table produto modify descricao_completa text")
        Conexao.Execute("alter table movimento_despesa modify desc_despesa varchar(100)")

        ' Creates the temporary item table with its full column set at once, including viagem and
        ' pra_ja, which ALTERs further down also add for databases whose table predates them. When
        ' the table already exists this statement does nothing, so on older installs it is those
        ' later ALTERs that bring the table up to date.
        Conexao.Execute("create table if Not exists comanda_b_temp (id_interno int Not null primary key auto_increment, id_referencia varchar(12),id_usuario varchar(14), quantidade Double(8,2),id_produto varchar(6),observacao varchar(254),data_emissao Date,pago varchar(3),impresso varchar(3),valor_unitario Double(8,2), valor_total Double(8,2),baixa_estoque varchar(3),um varchar(2),id_caixa varchar(9),descricao_produto varchar(50),id_comanda varchar(15), codigo_barras varchar(15),porta_saida varchar(6),pedido_app varchar(1),id_mesa varchar(30),horario_lcto varchar(8),cliente_retira varchar(3), id_familia varchar(6),turno varchar(5),imp_compl varchar(30),status_compl varchar(30),id_fornecedor varchar(6),razao_social varchar(50), taxa_servico varchar(3), viagem varchar(3), pra_ja varchar(1))")
        ' Header-level temporary table; id_interno is an auto-increment key, so inserts need not
        ' supply it, and hora_abertura is text rather than a time type.
        Conexao.Execute("create table If Not exists comanda_a_temp (id_interno int Not null primary key auto_increment,id_comanda varchar(12),data_emissao Date,valor Double(8,2), id_caixa varchar(9),id_referencia varchar(12),hora_abertura varchar(30),hora_fechamento time,pago varchar(3),id_cliente varchar(6),observacao varchar(100), id_entregador varchar(10),id_mesa varchar(4),turno varchar(5))")

        Conexao.Execute("create table If Not exists categoria_opcao (id_categoria varchar(6) Not null primary key,descricao_categoria varchar(30))")
        Conexao.Execute("create table If Not exists categoria_opcao_produto (id_categoria varchar(6) Not null primary key, id_produto varchar(6) Not null primary key)")

        ' Creates the product-to-category link table with a gratuitos amount for each pair and no
        ' key in the CREATE itself.
        Conexao.Execute("create table If Not exists categoria_opcao_produto (id_categoria varchar(6),id_produto varchar(6),gratuitos Double(8,2))")
        ' Adds a composite primary key so that a given id_categoria and id_produto pair can appear
        ' only once, and inserting a repeated pair fails from then on. On later runs the key
        ' already exists, so this errors and is skipped. If repeated pairs were already stored,
        ' the key cannot be built; that error is skipped as well.
        Conexao.Execute("alter table categoria_opcao_produto add primary key (id_categoria, id_produto)")

        ' Holds additional items per product and category, each with its own price and two
        ' one-character switches; id_codigo is generated by the server.
        Conexao.Execute("create table If Not exists produto_adicional (id_codigo int Not null primary key auto_increment, id_categoria varchar(6), id_produto varchar(6), id_adicional varchar(6), descricao_adicional varchar(50), valor_adicional Double(8,2), venda_pausada varchar(1), adicional_habilitado varchar(1))")

        ' Reservation records; quantidade_pessoas is text of at most three characters, so the
        ' count is kept as a short string, not a number.
        Conexao.Execute("create table If Not exists reservas (id_codigo Integer Not null primary key auto_increment, data_cadastro Date, data_reserva Date, telefone varchar(15), contato varchar(30), ocasiao varchar(30), quantidade_pessoas varchar(3),local varchar(15), observacao varchar(200), usuario varchar(15))")

        ' This statement and the four after it go through ConexaoK rather than Conexao, so they
        ' change the database behind that second connection; moving them to Conexao would leave
        ' that database without the columns.
        ConexaoK.Execute("create table If Not exists log_comercio (id_codigo int Not null primary key auto_increment, id_restaurante varchar(9), data Date,historico varchar(255))")
        ' nome_restaurante and data_hora are added after creation so that log_comercio tables
        ' created before those columns existed also receive them; data_hora is plain text, not a
        ' date type.
        ConexaoK.Execute("alter table log_comercio add nome_restaurante varchar(100)")
        ConexaoK.Execute("update log_comercio Set nome_restaurante = '' where (nome_restaurante is null)")
        ConexaoK.Execute("alter table log_comercio add data_hora varchar(30)")
        ConexaoK.Execute("update log_comercio set data_hora = '' where (data_hora is null)")

        ' Unlike most empresa flags this one defaults to 'Sim', so every existing company row has
        ' it switched on after the update.
        Conexao.Execute("alter table empresa add pedir_garcom_app varchar(3)")
        Conexao.Execute("update empresa Set pedir_garcom_app = 'Sim' where (pedir_garcom_app is null)")

        ' cod_opcao is three characters, the same width as cod_opcao in the opcionais table
        ' created further down.
        Conexao.Execute("alter table produto add cod_opcao varchar(3)")
        Conexao.Execute("update produto set cod_opcao = '' where (cod_opcao is null)")

        ' Three more empresa flags follow, each starting at 'Nao' for rows where the value is
        ' still null.
        Conexao.Execute("alter table empresa Add separar_prod_fam_fecha_caixa varchar(3)")
        Conexao.Execute("update empresa set separar_prod_fam_fecha_caixa = 'Nao' where (separar_prod_fam_fecha_caixa is null)")

        Conexao.Execute("alter table empresa Add agrupar_produto_fechamento_conta varchar(3)")
        Conexao.Execute("update empresa set agrupar_produto_fechamento_conta = 'Nao' where (agrupar_produto_fechamento_conta is null)")

        Conexao.Execute("alter table empresa Add solicitar_valor_fechamento_caixa varchar(3)")
        Conexao.Execute("update empresa set solicitar_valor_fechamento_caixa = 'Nao' where (solicitar_valor_fechamento_caixa is null)")

        ' cest is stored as text up to ten characters; after this runs, rows without a value hold
        ' '' rather than null.
        Conexao.Execute("alter table produto Add cest varchar(10)")
        Conexao.Execute("update produto set cest = '' where (cest is null)")

        ' imagem and caminho_imagem both allow 250 characters and start as empty strings.
        Conexao.Execute("alter table produto Add imagem varchar(250)")
        Conexao.Execute("update produto set imagem = '' where (imagem is null)")

        Conexao.Execute("alter table produto Add caminho_imagem varchar(250)")
        Conexao.Execute("update produto set caminho_imagem = '' where (caminho_imagem is null)")

        Conexao.Execute("alter table empresa Add solicita_senha_cancelamento_item varchar(3)")
        Conexao.Execute("update empresa set solicita_senha_cancelamento_item = 'Nao' where (solicita_senha_cancelamento_item is null)")

        ' Four tables are created here, each with an auto-increment key. pesquisa_produto gets
        ' periodo, descricao_familia, valor_imposto and valor_cartao from ALTERs further down, so
        ' a fresh database gets those columns only once those statements run.
        Conexao.Execute("create table If Not exists opcionais (id_interno int Not null primary key auto_increment,cod_opcao varchar(3),descricao_opcao varchar(15))")
        Conexao.Execute("create table If Not exists pesquisa_produto (id_interno int Not null primary key auto_increment,id_produto varchar(6),descricao_produto varchar(50),quantidade Double(8,2),valor_custo Double(8,2),valor_venda Double(8,2),margem_lucro Double(8,2),perc Double(8,2))")
        Conexao.Execute("create table if not exists tipo_despesa (id_despesa int not null primary key auto_increment,desc_despesa varchar(30))")
        Conexao.Execute("create table if not exists movimento_despesa (id_interno int not null primary key auto_increment,data_lancamento date,valor double(8,2),desc_despesa varchar(30),cod_usuario varchar(10))")

        ' New permissao columns are short text, and most of them start at '0', so every existing
        ' row receives the same starting value.
        Conexao.Execute("alter table permissao add pesq_movimento_despesa varchar(1)")
        Conexao.Execute("update permissao set pesq_movimento_despesa = '0' where (pesq_movimento_despesa is null)")

        Conexao.Execute("alter table permissao add permite_cancelar_item varchar(1)")
        Conexao.Execute("update permissao set permite_cancelar_item = '0' where (permite_cancelar_item is null)")

        ' Columns added to itens_excluidos start empty, so existing deleted-item rows carry '' in
        ' autorizado_por.
        Conexao.Execute("alter table itens_excluidos add autorizado_por varchar(10)")
        Conexao.Execute("update itens_excluidos set autorizado_por = '' where (autorizado_por is null)")

        Conexao.Execute("alter table empresa add imp_cupom_aut varchar(3)")
        Conexao.Execute("update empresa set imp_cupom_aut = 'Sim' where (imp_cupom_aut is null)")

        Conexao.Execute("alter table empresa add touch varchar(3)")
        Conexao.Execute("update empresa set touch = 'Nao' where (touch is null)")

        Conexao.Execute("alter table empresa add imprimir_resumo_delivery varchar(30)")
        Conexao.Execute("update empresa set imprimir_resumo_delivery = 'Sim' where (imprimir_resumo_delivery is null)")

        Conexao.Execute("alter table empresa add imprimir_comanda_do_caixa varchar(3)")
        Conexao.Execute("update empresa set imprimir_comanda_do_caixa = 'Sim' where (imprimir_comanda_do_caixa is null)")

        ' Changes hora_abertura in comanda_a to 30-character text, the same type comanda_a_temp is
        ' created with.
        Conexao.Execute("alter table comanda_a modify hora_abertura varchar(30)")

        Conexao.Execute("alter table empresa add imp_como_foi_recebido varchar(3)")
        Conexao.Execute("update empresa set imp_como_foi_recebido = 'Nao' where (imp_como_foi_recebido is null)")

        Conexao.Execute("alter table empresa add fechar_conta_emissao_cupom varchar(3)")
        Conexao.Execute("update empresa set fechar_conta_emissao_cupom = 'Nao' where (fechar_conta_emissao_cupom is null)")

        Conexao.Execute("alter table empresa add status_nfce varchar(15)")
        ' The default is the accented text 'Produção', which fits in the 15-character column.
        Conexao.Execute("update empresa set status_nfce = 'Produção' where (status_nfce is null)")

        Conexao.Execute("alter table empresa add salto_final_impressao double(8,2)")
        ' The default is written as the quoted string '25'; MySQL converts it to the numeric
        ' column type, so the stored value is 25.00. Several numeric defaults below are quoted the
        ' same way.
        Conexao.Execute("update empresa set salto_final_impressao = '25' where (salto_final_impressao is null)")

        Conexao.Execute("alter table empresa add verificar_qtde_pessoa varchar(15)")
        Conexao.Execute("update empresa set verificar_qtde_pessoa = 'Nao' where (verificar_qtde_pessoa is null)")

        ' caixa and caixa_af both get qtde_pessoa with the same type and the same starting value
        ' of 1, so the two tables stay column-compatible.
        Conexao.Execute("alter table caixa add qtde_pessoa double(8,2)")
        Conexao.Execute("update caixa set qtde_pessoa = '1' where (qtde_pessoa is null)")

        Conexao.Execute("alter table caixa_af add qtde_pessoa double(8,2)")
        Conexao.Execute("update caixa_af set qtde_pessoa = '1' where (qtde_pessoa is null)")

        Conexao.Execute("alter table empresa add imprimir_ficha_consumo varchar(3)")
        Conexao.Execute("update empresa set imprimir_ficha_consumo = 'Nao' where (imprimir_ficha_consumo is null)")

        Conexao.Execute("Alter table permissao add cad_baixa_varios_titulos_cp varchar(3)")
        Conexao.Execute("update permissao set cad_baixa_varios_titulos_cp = '0' where (cad_baixa_varios_titulos_cp is null)")

        Conexao.Execute("alter table empresa add impressora_delivery varchar(10)")
        Conexao.Execute("update empresa set impressora_delivery = '' where (impressora_delivery is null)")

        Conexao.Execute("alter table empresa add entregador_no_caixa varchar(3)")
        Conexao.Execute("update empresa set entregador_no_caixa = 'Nao' where (entregador_no_caixa is null)")

        Conexao.Execute("alter table empresa add valor_adicional_flacao double (8,2)")
        Conexao.Execute("update empresa set valor_adicional_flacao = '0' where (valor_adicional_flacao is null)")

        ' forma_pgto is filled with a single space, not an empty string, so the rows updated here
        ' hold one blank character.
        Conexao.Execute("alter table delivery add forma_pgto varchar(2)")
        Conexao.Execute("update delivery set forma_pgto = ' ' where (forma_pgto is null)")

        ' '80mm' is exactly four characters and fills the varchar(4) column.
        Conexao.Execute("alter table empresa add tamanho_bobina varchar(4)")
        Conexao.Execute("update empresa set tamanho_bobina = '80mm' where (tamanho_bobina is null)")

        ' The port is stored as text, and its default is the quoted string '587'.
        Conexao.Execute("alter table empresa add porta_email varchar(10)")
        Conexao.Execute("update empresa set porta_email = '587' where (porta_email is null)")

        ' email_contador, senha_email and smtp all start as empty strings.
        Conexao.Execute("alter table empresa add email_contador varchar(100)")
        Conexao.Execute("update empresa set email_contador = '' where (email_contador is null)")

        Conexao.Execute("alter table empresa add senha_email varchar(50)")
        Conexao.Execute("update empresa set senha_email = '' where (senha_email is null)")

        Conexao.Execute("alter table empresa add smtp varchar(100)")
        Conexao.Execute("update empresa set smtp = '' where (smtp is null)")

        Conexao.Execute("alter table permissao add baixa_ct_rec varchar(3)")
        Conexao.Execute("update permissao set baixa_ct_rec = '0' where (baixa_ct_rec is null)")

        Conexao.Execute("alter table permissao add produto_cliente varchar(3)")
        Conexao.Execute("update permissao set produto_cliente = '0' where (produto_cliente is null)")

        ' Unlike the other permission columns, this one defaults to the word 'Nao' rather than
        ' '0', so both conventions exist side by side in permissao.
        Conexao.Execute("alter table permissao add carregar_pesquisa_gerencial varchar(3)")
        Conexao.Execute("update permissao set carregar_pesquisa_gerencial = 'Nao' where (carregar_pesquisa_gerencial is null)")

        Conexao.Execute("alter table pesquisa_produto add periodo varchar(40)")
        Conexao.Execute("update pesquisa_produto set periodo = '' where (periodo is null)")

        Conexao.Execute("alter table kardex add observacao varchar(100)")
        Conexao.Execute("update kardex set observacao = '' where (observacao is null)")

        Conexao.Execute("alter table permissao add cad_nf_entrada varchar(3)")
        Conexao.Execute("update permissao set cad_nf_entrada = '0' where (cad_nf_entrada is null)")
        Conexao.Execute("alter table permissao add pesq_nf_entrada varchar(3)")
        Conexao.Execute("update permissao set pesq_nf_entrada = '0' where (pesq_nf_entrada is null)")

        Conexao.Execute("alter table empresa add imp_mov_estoque varchar(3)")
        Conexao.Execute("update empresa set imp_mov_estoque = 'Sim' where (imp_mov_estoque is null)")

        Conexao.Execute("alter table empresa add dados_cliente_conta varchar(3)")
        Conexao.Execute("update empresa set dados_cliente_conta = 'Nao' where (dados_cliente_conta is null)")

        ' The four *_retira columns are added to cliente and to delivery with the same types and
        ' widths, so values move between the two tables without truncation; txt_bairro_retira
        ' holds six characters and cmb_bairro_retira fifty.
        Conexao.Execute("alter table cliente add txt_endereco_retira varchar(50)")
        Conexao.Execute("update cliente set txt_endereco_retira = '' where (txt_endereco_retira is null)")
        Conexao.Execute("alter table cliente add txt_bairro_retira varchar(6)")
        Conexao.Execute("update cliente set txt_bairro_retira = '' where (txt_bairro_retira is null)")
        Conexao.Execute("alter table cliente add cmb_bairro_retira varchar(50)")
        Conexao.Execute("update cliente set cmb_bairro_retira = '' where (cmb_bairro_retira is null)")
        Conexao.Execute("alter table cliente add txt_taxa_retira double(8,2)")
        Conexao.Execute("update cliente set txt_taxa_retira = '0' where (txt_taxa_retira is null)")

        Conexao.Execute("alter table delivery add txt_endereco_retira varchar(50)")
        Conexao.Execute("update delivery set txt_endereco_retira = '' where (txt_endereco_retira is null)")
        Conexao.Execute("alter table delivery add txt_bairro_retira varchar(6)")
        Conexao.Execute("update delivery set txt_bairro_retira = '' where (txt_bairro_retira is null)")
        Conexao.Execute("alter table delivery add cmb_bairro_retira varchar(50)")
        Conexao.Execute("update delivery set cmb_bairro_retira = '' where (cmb_bairro_retira is null)")
        Conexao.Execute("alter table delivery add txt_taxa_retira double(8,2)")
        Conexao.Execute("update delivery set txt_taxa_retira = '0' where (txt_taxa_retira is null)")

        ' Numeric columns on cliente such as desconto_do_cliente start at 0, written as the string
        ' '0' and converted by the server.
        Conexao.Execute("alter table cliente add desconto_do_cliente double(8,2)")
        Conexao.Execute("update cliente set desconto_do_cliente = '0' where (desconto_do_cliente is null)")

        ' pct is a single character, and its default '3' fits that width.
        Conexao.Execute("alter table empresa add pct varchar(1)")
        Conexao.Execute("update empresa set pct = '3' where (pct is null)")

        Conexao.Execute("alter table empresa add codigo_cliente_vali varchar(9)")
        Conexao.Execute("update empresa set codigo_cliente_vali = '' where (codigo_cliente_vali is null)")

        ' The produto price columns added here start at 0, and venda_pausada_welriza starts at
        ' 'Nao'.
        Conexao.Execute("alter table produto add valor_produto_welriza double(8,2)")
        Conexao.Execute("update produto set valor_produto_welriza = '0' where (valor_produto_welriza is null)")

        Conexao.Execute("alter table produto add valor_promocao_welriza double(8,2)")
        Conexao.Execute("update produto set valor_promocao_welriza = '0' where (valor_promocao_welriza is null)")

        Conexao.Execute("alter table produto add venda_pausada_welriza varchar(3)")
        Conexao.Execute("update produto set venda_pausada_welriza = 'Nao' where (venda_pausada_welriza is null)")

        Conexao.Execute("alter table produto add maior_preco varchar(3)")
        Conexao.Execute("update produto set maior_preco = 'Nao' where (maior_preco is null)")

        Conexao.Execute("alter table permissao add config_welriza varchar(1)")
        Conexao.Execute("update permissao set config_welriza = '0' where (config_welriza is null)")

        Conexao.Execute("alter table empresa add adicionar_taxa_preco varchar(1)")
        Conexao.Execute("update empresa set adicionar_taxa_preco = '0' where (adicionar_taxa_preco is null)")

        ' This column is added through Conexao here and through ConexaoK just below, so produto in
        ' each database gets produto_adicional, starting at 'Nao'.
        Conexao.Execute("alter table produto add produto_adicional varchar(3)")
        Conexao.Execute("update produto set produto_adicional = 'Nao' where (produto_adicional is null)")

        ConexaoK.Execute("alter table produto add produto_adicional varchar(3)")
        ConexaoK.Execute("update produto set produto_adicional = 'Nao' where (produto_adicional is null)")

        Conexao.Execute("alter table empresa add gerar_excel varchar(3)")
        Conexao.Execute("update empresa set gerar_excel = 'Nao' where (gerar_excel is null)")

        ' welriza_habilitado is one character starting at '0', while usa_welriza further down is
        ' three characters starting at 'Sim'.
        Conexao.Execute("alter table empresa add welriza_habilitado varchar(1)")
        Conexao.Execute("update empresa set welriza_habilitado = '0' where (welriza_habilitado is null)")

        Conexao.Execute("alter table comanda_b add viagem varchar(3)")
        Conexao.Execute("update comanda_b set viagem = 'Nao' where (viagem is null)")

        Conexao.Execute("alter table permissao add excluir_venda_finalizada varchar(1)")
        Conexao.Execute("update permissao set excluir_venda_finalizada = '0' where (excluir_venda_finalizada is null)")

        Conexao.Execute("alter table produto add produto_com_adicional varchar(3)")
        Conexao.Execute("update produto set produto_com_adicional = 'Nao' where (produto_com_adicional is null)")

        Conexao.Execute("alter table permissao add pesq_venda_welriza varchar(1)")
        Conexao.Execute("update permissao set pesq_venda_welriza = '0' where (pesq_venda_welriza is null)")

        Conexao.Execute("alter table produto add venda_pausada_comer varchar(3)")
        Conexao.Execute("update produto set venda_pausada_comer = 'Sim' where (venda_pausada_comer is null)")

        ' chave_unica is TEXT with no set length and starts empty for existing delivery rows.
        Conexao.Execute("alter table delivery add chave_unica text")
        Conexao.Execute("update delivery set chave_unica = '' where (chave_unica is null)")

        Conexao.Execute("alter table produto add produto_adicional varchar(3)")
        Conexao.Execute("update produto set produto_adicional = '' where (produto_adicional is null)")

        ' quantidade_opcionais_gratis is an integer, and existing products start with 2 through
        ' the string '2'.
        Conexao.Execute("alter table produto add quantidade_opcionais_gratis int")
        Conexao.Execute("update produto set quantidade_opcionais_gratis = '2' where (quantidade_opcionais_gratis is null)")

        Conexao.Execute("alter table permissao add pesq_avaliacao varchar(1)")
        Conexao.Execute("update permissao set pesq_avaliacao = '0' where (pesq_avaliacao is null)")

        Conexao.Execute("alter table produto add no_welriza varchar(3)")
        Conexao.Execute("update produto set no_welriza = 'Nao' where (no_welriza is null)")

        ' tipo_adicional is text up to 20 characters and starts as 'Mistura' for products where it
        ' is null.
        Conexao.Execute("alter table produto add tipo_adicional varchar(20)")
        Conexao.Execute("update produto set tipo_adicional = 'Mistura' where (tipo_adicional is null)")

        ' Six tp_adic_* flags are added through ConexaoK first, with tp_adic_mis starting at 'Sim'
        ' and the other five at 'Nao', so each produto row that receives defaults has exactly one
        ' of the six on.
        ConexaoK.Execute("alter table produto add tp_adic_mis varchar(3)")
        ConexaoK.Execute("update produto set tp_adic_mis = 'Sim' where (tp_adic_mis is null)")

        ConexaoK.Execute("alter table produto add tp_adic_gua varchar(3)")
        ConexaoK.Execute("update produto set tp_adic_gua = 'Nao' where (tp_adic_gua is null)")

        ConexaoK.Execute("alter table produto add tp_adic_adi varchar(3)")
        ConexaoK.Execute("update produto set tp_adic_adi = 'Nao' where (tp_adic_adi is null)")

        ConexaoK.Execute("alter table produto add tp_adic_pon varchar(3)")
        ConexaoK.Execute("update produto set tp_adic_pon = 'Nao' where (tp_adic_pon is null)")

        ConexaoK.Execute("alter table produto add tp_adic_out varchar(3)")
        ConexaoK.Execute("update produto set tp_adic_out = 'Nao' where (tp_adic_out is null)")

        ConexaoK.Execute("alter table produto add tp_adic_opc varchar(3)")
        ConexaoK.Execute("update produto set tp_adic_opc = 'Nao' where (tp_adic_opc is null)")

        ' The same six flags and defaults are applied through Conexao; if a default changes, both
        ' sets of statements need the same change to keep the two databases matching.
        Conexao.Execute("alter table produto add tp_adic_mis varchar(3)")
        Conexao.Execute("update produto set tp_adic_mis = 'Sim' where (tp_adic_mis is null)")

        Conexao.Execute("alter table produto add tp_adic_gua varchar(3)")
        Conexao.Execute("update produto set tp_adic_gua = 'Nao' where (tp_adic_gua is null)")

        Conexao.Execute("alter table produto add tp_adic_adi varchar(3)")
        Conexao.Execute("update produto set tp_adic_adi = 'Nao' where (tp_adic_adi is null)")

        Conexao.Execute("alter table produto add tp_adic_pon varchar(3)")
        Conexao.Execute("update produto set tp_adic_pon = 'Nao' where (tp_adic_pon is null)")

        Conexao.Execute("alter table produto add tp_adic_out varchar(3)")
        Conexao.Execute("update produto set tp_adic_out = 'Nao' where (tp_adic_out is null)")

        Conexao.Execute("alter table produto add tp_adic_opc varchar(3)")
        Conexao.Execute("update produto set tp_adic_opc = 'Nao' where (tp_adic_opc is null)")

        Conexao.Execute("alter table empresa add chave_pix varchar(50)")
        Conexao.Execute("update empresa set chave_pix = '' where (chave_pix is null)")

        ' numeracao_sequencial is added to both empresa and mesa with the same type and a default
        ' of 'Nao'.
        Conexao.Execute("alter table empresa add numeracao_sequencial varchar(3)")
        Conexao.Execute("update empresa set numeracao_sequencial = 'Nao' where (numeracao_sequencial is null)")

        Conexao.Execute("alter table mesa add numeracao_sequencial varchar(3)")
        Conexao.Execute("update mesa set numeracao_sequencial = 'Nao' where (numeracao_sequencial is null)")

        Conexao.Execute("alter table empresa add aceita_pgto_parcial varchar(3)")
        Conexao.Execute("update empresa set aceita_pgto_parcial = 'Sim' where (aceita_pgto_parcial is null)")

        Conexao.Execute("alter table empresa add usa_welriza varchar(3)")
        Conexao.Execute("update empresa set usa_welriza = 'Sim' where (usa_welriza is null)")

        Conexao.Execute("alter table empresa add alt_vlr_prod_cx varchar(3)")
        Conexao.Execute("update empresa set alt_vlr_prod_cx = 'Sim' where (alt_vlr_prod_cx is null)")

        Conexao.Execute("alter table produto add valor_produto_link double(8,2)")
        Conexao.Execute("update produto set valor_produto_link = '0' where (valor_produto_link is null)")

        ' pra_ja is one character starting at '0' on comanda_b; on a database where comanda_b_temp
        ' was just created, the ALTER for that table fails because the CREATE already included
        ' pra_ja, and its UPDATE finds no nulls.
        Conexao.Execute("alter table comanda_b add pra_ja varchar(1)")
        Conexao.Execute("update comanda_b set pra_ja = '0' where (pra_ja is null)")

        Conexao.Execute("alter table comanda_b_temp add pra_ja varchar(1)")
        Conexao.Execute("update comanda_b_temp set pra_ja = '0' where (pra_ja is null)")

        ' bilhete is TEXT and starts empty.
        Conexao.Execute("alter table empresa add bilhete text")
        Conexao.Execute("update empresa set bilhete = '' where (bilhete is null)")

        Conexao.Execute("alter table empresa add alterar_taxa_entrega varchar(3)")
        Conexao.Execute("update empresa set alterar_taxa_entrega = 'Nao' where (alterar_taxa_entrega is null)")

        Conexao.Execute("alter table empresa add email_proprietario varchar(150)")
        Conexao.Execute("update empresa set email_proprietario = '' where (email_proprietario is null)")

        ' Each day from segunda to domingo gets five varchar(10) columns: two entry and exit pairs
        ' and a total. That is 35 columns in all, holding times as strings and starting empty.
        Conexao.Execute("alter table usuario add hora_entrada_01_segunda varchar(10)")
        Conexao.Execute("update usuario set hora_entrada_01_segunda = '' where (hora_entrada_01_segunda is null)")
        Conexao.Execute("alter table usuario add hora_saida_01_segunda varchar(10)")
        Conexao.Execute("update usuario set hora_saida_01_segunda = '' where (hora_saida_01_segunda is null)")
        Conexao.Execute("alter table usuario add hora_entrada_02_segunda varchar(10)")
        Conexao.Execute("update usuario set hora_entrada_02_segunda = '' where (hora_entrada_02_segunda is null)")
        Conexao.Execute("alter table usuario add hora_saida_02_segunda varchar(10)")
        Conexao.Execute("update usuario set hora_saida_02_segunda = '' where (hora_saida_02_segunda is null)")
        Conexao.Execute("alter table usuario add hora_total_segunda varchar(10)")
        Conexao.Execute("update usuario set hora_total_segunda = '' where (hora_total_segunda is null)")

        Conexao.Execute("alter table usuario add hora_entrada_01_terca varchar(10)")
        Conexao.Execute("update usuario set hora_entrada_01_terca = '' where (hora_entrada_01_terca is null)")
        Conexao.Execute("alter table usuario add hora_saida_01_terca varchar(10)")
        Conexao.Execute("update usuario set hora_saida_01_terca = '' where (hora_saida_01_terca is null)")
        Conexao.Execute("alter table usuario add hora_entrada_02_terca varchar(10)")
        Conexao.Execute("update usuario set hora_entrada_02_terca = '' where (hora_entrada_02_terca is null)")
        Conexao.Execute("alter table usuario add hora_saida_02_terca varchar(10)")
        Conexao.Execute("update usuario set hora_saida_02_terca = '' where (hora_saida_02_terca is null)")
        Conexao.Execute("alter table usuario add hora_total_terca varchar(10)")
        Conexao.Execute("update usuario set hora_total_terca = '' where (hora_total_terca is null)")

        Conexao.Execute("alter table usuario add hora_entrada_01_quarta varchar(10)")
        Conexao.Execute("update usuario set hora_entrada_01_quarta = '' where (hora_entrada_01_quarta is null)")
        Conexao.Execute("alter table usuario add hora_saida_01_quarta varchar(10)")
        Conexao.Execute("update usuario set hora_saida_01_quarta = '' where (hora_saida_01_quarta is null)")
        Conexao.Execute("alter table usuario add hora_entrada_02_quarta varchar(10)")
        Conexao.Execute("update usuario set hora_entrada_02_quarta = '' where (hora_entrada_02_quarta is null)")
        Conexao.Execute("alter table usuario add hora_saida_02_quarta varchar(10)")
        Conexao.Execute("update usuario set hora_saida_02_quarta = '' where (hora_saida_02_quarta is null)")
        Conexao.Execute("alter table usuario add hora_total_quarta varchar(10)")
        Conexao.Execute("update usuario set hora_total_quarta = '' where (hora_total_quarta is null)")

        Conexao.Execute("alter table usuario add hora_entrada_01_quinta varchar(10)")
        Conexao.Execute("update usuario set hora_entrada_01_quinta = '' where (hora_entrada_01_quinta is null)")
        Conexao.Execute("alter table usuario add hora_saida_01_quinta varchar(10)")
        Conexao.Execute("update usuario set hora_saida_01_quinta = '' where (hora_saida_01_quinta is null)")
        Conexao.Execute("alter table usuario add hora_entrada_02_quinta varchar(10)")
        Conexao.Execute("update usuario set hora_entrada_02_quinta = '' where (hora_entrada_02_quinta is null)")
        Conexao.Execute("alter table usuario add hora_saida_02_quinta varchar(10)")
        Conexao.Execute("update usuario set hora_saida_02_quinta = '' where (hora_saida_02_quinta is null)")
        Conexao.Execute("alter table usuario add hora_total_quinta varchar(10)")
        Conexao.Execute("update usuario set hora_total_quinta = '' where (hora_total_quinta is null)")

        Conexao.Execute("alter table usuario add hora_entrada_01_sexta varchar(10)")
        Conexao.Execute("update usuario set hora_entrada_01_sexta = '' where (hora_entrada_01_sexta is null)")
        Conexao.Execute("alter table usuario add hora_saida_01_sexta varchar(10)")
        Conexao.Execute("update usuario set hora_saida_01_sexta = '' where (hora_saida_01_sexta is null)")
        Conexao.Execute("alter table usuario add hora_entrada_02_sexta varchar(10)")
        Conexao.Execute("update usuario set hora_entrada_02_sexta = '' where (hora_entrada_02_sexta is null)")
        Conexao.Execute("alter table usuario add hora_saida_02_sexta varchar(10)")
        Conexao.Execute("update usuario set hora_saida_02_sexta = '' where (hora_saida_02_sexta is null)")
        Conexao.Execute("alter table usuario add hora_total_sexta varchar(10)")
        Conexao.Execute("update usuario set hora_total_sexta = '' where (hora_total_sexta is null)")

        Conexao.Execute("alter table usuario add hora_entrada_01_sabado varchar(10)")
        Conexao.Execute("update usuario set hora_entrada_01_sabado = '' where (hora_entrada_01_sabado is null)")
        Conexao.Execute("alter table usuario add hora_saida_01_sabado varchar(10)")
        Conexao.Execute("update usuario set hora_saida_01_sabado = '' where (hora_saida_01_sabado is null)")
        Conexao.Execute("alter table usuario add hora_entrada_02_sabado varchar(10)")
        Conexao.Execute("update usuario set hora_entrada_02_sabado = '' where (hora_entrada_02_sabado is null)")
        Conexao.Execute("alter table usuario add hora_saida_02_sabado varchar(10)")
        Conexao.Execute("update usuario set hora_saida_02_sabado = '' where (hora_saida_02_sabado is null)")
        Conexao.Execute("alter table usuario add hora_total_sabado varchar(10)")
        Conexao.Execute("update usuario set hora_total_sabado = '' where (hora_total_sabado is null)")

        Conexao.Execute("alter table usuario add hora_entrada_01_domingo varchar(10)")
        Conexao.Execute("update usuario set hora_entrada_01_domingo = '' where (hora_entrada_01_domingo is null)")
        Conexao.Execute("alter table usuario add hora_saida_01_domingo varchar(10)")
        Conexao.Execute("update usuario set hora_saida_01_domingo = '' where (hora_saida_01_domingo is null)")
        Conexao.Execute("alter table usuario add hora_entrada_02_domingo varchar(10)")
        Conexao.Execute("update usuario set hora_entrada_02_domingo = '' where (hora_entrada_02_domingo is null)")
        Conexao.Execute("alter table usuario add hora_saida_02_domingo varchar(10)")
        Conexao.Execute("update usuario set hora_saida_02_domingo = '' where (hora_saida_02_domingo is null)")
        Conexao.Execute("alter table usuario add hora_total_domingo varchar(10)")
        Conexao.Execute("update usuario set hora_total_domingo = '' where (hora_total_domingo is null)")

        ' Five summary columns for worked, extra, owed and difference hours plus a status, all
        ' stored as 10-character text and starting empty.
        Conexao.Execute("alter table usuario add hora_trabalhada varchar(10)")
        Conexao.Execute("update usuario set hora_trabalhada = '' where (hora_trabalhada is null)")
        Conexao.Execute("alter table usuario add hora_extra varchar(10)")
        Conexao.Execute("update usuario set hora_extra = '' where (hora_extra is null)")
        Conexao.Execute("alter table usuario add hora_devida varchar(10)")
        Conexao.Execute("update usuario set hora_devida = '' where (hora_devida is null)")
        Conexao.Execute("alter table usuario add status_hora varchar(10)")
        Conexao.Execute("update usuario set status_hora = '' where (status_hora is null)")
        Conexao.Execute("alter table usuario add diferenca_hora varchar(10)")
        Conexao.Execute("update usuario set diferenca_hora = '' where (diferenca_hora is null)")

        ' contas_receber gets id_comanda as nine-character text, starting empty for existing
        ' receivables.
        Conexao.Execute("alter table contas_receber add id_comanda varchar(9)")
        Conexao.Execute("update contas_receber set id_comanda = '' where (id_comanda is null)")

        ' tp_imp_caixa allows 20 characters and starts as 'MATRICIAL'.
        Conexao.Execute("alter table empresa add tp_imp_caixa varchar(20)")
        Conexao.Execute("update empresa set tp_imp_caixa = 'MATRICIAL' where (tp_imp_caixa is null)")

        ' ultima_data is a DATE column. Null rows are set to today's date from the local clock,
        ' formatted as year, month and day and joined into the SQL text; rows that already have a
        ' date keep it.
        Conexao.Execute("alter table empresa add ultima_data date")
        Conexao.Execute("update empresa set ultima_data = '" & Format(Now, "yyyy/MM/dd") & "' where (ultima_data is null)")

        Conexao.Execute("alter table empresa add imp_obs_prod_conta varchar(3)")
        Conexao.Execute("update empresa set imp_obs_prod_conta = 'Nao' where (imp_obs_prod_conta is null)")

        Conexao.Execute("alter table empresa add imp_duas_linhas_produto varchar(3)")
        Conexao.Execute("update empresa set imp_duas_linhas_produto = 'Nao' where (imp_duas_linhas_produto is null)")

        ' descricao_familia is filled with a single space rather than an empty string.
        Conexao.Execute("alter table pesquisa_produto add descricao_familia varchar(30)")
        Conexao.Execute("update pesquisa_produto set descricao_familia = ' ' where (descricao_familia is null)")

        Conexao.Execute("alter table empresa add imp_resumo_caixa varchar(3)")
        Conexao.Execute("update empresa set imp_resumo_caixa = 'Nao' where (imp_resumo_caixa is null)")

        Conexao.Execute("alter table comanda_b_temp add viagem varchar(3)")
        Conexao.Execute("update comanda_b_temp set viagem = 'Nao' where (viagem is null)")

        Conexao.Execute("create table If Not exists reservas (id_codigo Integer Not null primary key auto_increment, data_cadastro Date, data_reserva Date, telefone varchar(15), contato varchar(30), ocasiao varchar(30), quantidade_pessoas varchar(3),local varchar(15), observacao varchar(200), usuario varchar(15))")

        ConexaoK.Execute("create table if not exists log_comercio (id_codigo int not null primary key auto_increment, id_restaurante varchar(9), data date,historico varchar(255))")

        ' Summary table for receivables per client, with an auto-increment key and one total per
        ' row.
        Conexao.Execute("create table if not exists pesquisa_resumo_contas_receber (id_interno int not null primary key auto_increment, id_cliente varchar(6), nome_cliente varchar(50), valor_total double (8,2))")

        ' regime_tributario is text up to 30 characters and starts as 'Simples Nacional'.
        Conexao.Execute("alter table empresa add regime_tributario varchar(30)")
        Conexao.Execute("update empresa set regime_tributario = 'Simples Nacional' where (regime_tributario is null)")

        ' These numeric defaults are written as the bare number 0, not quoted, and give the same
        ' stored result as the quoted form.
        Conexao.Execute("alter table produto add perc_iva double(8,2)")
        Conexao.Execute("update produto set perc_iva = 0 where (perc_iva is null)")

        Conexao.Execute("alter table produto add perc_red_icms double(8,2)")
        Conexao.Execute("update produto set perc_red_icms = 0 where (perc_red_icms is null)")

        ' Each tax group (ipi, pis, cofins) gets a three-character code, a 150-character
        ' description and a percentage, with text starting empty and percentages at 0; the ipi
        ' group also gets two three-character classification columns.
        Conexao.Execute("alter table produto add id_ipi varchar(3)")
        Conexao.Execute("update produto set id_ipi = '' where (id_ipi is null)")
        Conexao.Execute("alter table produto add desc_ipi varchar(150)")
        Conexao.Execute("update produto set desc_ipi = '' where (desc_ipi is null)")
        Conexao.Execute("alter table produto add classe_enquadramento varchar(3)")
        Conexao.Execute("update produto set classe_enquadramento = '' where (classe_enquadramento is null)")
        Conexao.Execute("alter table produto add classificacao_fiscal_ipi varchar(3)")
        Conexao.Execute("update produto set classificacao_fiscal_ipi = '' where (classificacao_fiscal_ipi is null)")
        Conexao.Execute("alter table produto add perc_ipi double(8,2)")
        Conexao.Execute("update produto set perc_ipi = 0 where (perc_ipi is null)")

        Conexao.Execute("alter table produto add id_pis varchar(3)")
        Conexao.Execute("update produto set id_pis = '' where (id_pis is null)")
        Conexao.Execute("alter table produto add desc_pis varchar(150)")
        Conexao.Execute("update produto set desc_pis = '' where (desc_pis is null)")
        Conexao.Execute("alter table produto add perc_pis double(8,2)")
        Conexao.Execute("update produto set perc_pis = 0 where (perc_pis is null)")

        Conexao.Execute("alter table produto add id_cofins varchar(3)")
        Conexao.Execute("update produto set id_cofins = '' where (id_cofins is null)")
        Conexao.Execute("alter table produto add desc_cofins varchar(150)")
        Conexao.Execute("update produto set desc_cofins = '' where (desc_cofins is null)")
        Conexao.Execute("alter table produto add perc_cofins double(8,2)")
        Conexao.Execute("update produto set perc_cofins = 0 where (perc_cofins is null)")

        Conexao.Execute("alter table empresa add imprimir_comanda_delivery varchar(3)")
        Conexao.Execute("update empresa set imprimir_comanda_delivery = 'Sim' where (imprimir_comanda_delivery is null)")

        Conexao.Execute("alter table empresa add ultima_data date")
        Conexao.Execute("update empresa set ultima_data = '" & Format(Now, "yyyy/MM/dd") & "' where (ultima_data is null)")

        Conexao.Execute("alter table empresa add imp_duas_linhas_produto varchar(3)")
        Conexao.Execute("update empresa set imp_duas_linhas_produto = 'Sim' where (imp_duas_linhas_produto is null)")

        Conexao.Execute("alter table permissao add pesq_mov_produto varchar(3)")
        Conexao.Execute("update permissao set pesq_mov_produto = '0' where (pesq_mov_produto is  null)")

        Conexao.Execute("alter table empresa add imp_obs_prod_conta varchar(3)")
        Conexao.Execute("update empresa set imp_obs_prod_conta = 'Sim' where (imp_obs_prod_conta is null)")

        Conexao.Execute("alter table empresa add imp_resumo_caixa varchar(3)")
        Conexao.Execute("update empresa set imp_resumo_caixa = 'Sim' where (imp_resumo_caixa is null)")

        Conexao.Execute("alter table permissao add permite_cancelar_mesa varchar(3)")
        Conexao.Execute("update permissao set permite_cancelar_mesa = '0' where (permite_cancelar_mesa is null)")

        ' data_emissao on delivery gets no null fill here; it is filled further down by copying
        ' data_entrega into every row.
        Conexao.Execute("alter table delivery add data_emissao date")
        Conexao.Execute("alter table empresa add avisar_estoque_baixo varchar(3)")
        Conexao.Execute("update empresa set avisar_estoque_baixo = 'Nao' where (avisar_estoque_baixo is null)")

        ' id_usuario_garcom is 14 characters, the same width as id_usuario in comanda_b_temp.
        Conexao.Execute("alter table itens_excluidos add id_usuario_garcom varchar(14)")
        Conexao.Execute("update itens_excluidos set id_usuario_garcom = '' where (id_usuario_garcom is null)")

        Conexao.Execute("alter table empresa add qtde_vias_assina double(8,2)")
        Conexao.Execute("update empresa set qtde_vias_assina = 1 where (qtde_vias_assina is null)")

        Conexao.Execute("alter table permissao add imp_ficha_tecnica varchar(1)")
        Conexao.Execute("update permissao set imp_ficha_tecnica = '0' where (imp_ficha_tecnica is null)")

        ' composicao_produto gets a descricao column that starts empty; the loop right after fills
        ' it from produto.
        Conexao.Execute("alter table composicao_produto add descricao varchar(50)")
        Conexao.Execute("update composicao_produto set descricao = '' where (descricao is null)")

        ' TB gets a fresh recordset. The client-side cursor location loads the whole result into
        ' memory and makes RecordCount report the real row count, which the check below depends
        ' on.
        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        ' Opens every product row; the lock type would allow edits, but the loop only reads
        ' descricao and id_produto.
        TB.Open("Select * from produto", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' With zero products the loop is skipped and only Close runs.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' Continues while the recordset is open and not past the last row. Each pass issues
            ' one UPDATE, so 200 products mean 200 separate statements sent to the server.
            Do While TB.State = ObjectStateEnum.adStateOpen AndAlso Not TB.EOF = True
                ' ADODB binds ? placeholders by position, so the descricao parameter must be
                ' appended before the id parameter; the names passed to CreateParameter do not
                ' decide the binding.
                sql = "update composicao_produto set descricao = ? where id_produto_comp = ?"
                ' A new Command is built for each row on the same connection, so no parameter
                ' values carry over from the previous product.
                Dim cmd As New ADODB.Command
                cmd.ActiveConnection = Conexao
                cmd.CommandText = sql
                ' Concatenating an empty string turns a DBNull description into '' before it is
                ' bound; 255 is the declared parameter length.
                cmd.Parameters.Append(cmd.CreateParameter("descricao", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, TB.Fields("descricao").Value & ""))
                ' Example: a produto row with id_produto '000123' and descricao 'PIZZA' gives
                ' update composicao_produto set descricao = 'PIZZA' where id_produto_comp =
                ' '000123'. Every composition line for that product is overwritten on each run,
                ' not only null ones, and a product with no composition lines changes nothing.
                cmd.Parameters.Append(cmd.CreateParameter("id_produto", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, TB.Fields("id_produto").Value & ""))
                cmd.Execute()
                ' Without MoveNext the same product would repeat forever, since the loop condition
                ' only checks EOF and State.
                TB.MoveNext()
            Loop
        End If
        ' Closing releases the in-memory copy of produto; if the open had failed, this call errors
        ' too and that error is skipped.
        TB.Close()

        ' Runs on every call with no WHERE clause, so data_emissao in each delivery row is set
        ' equal to its data_entrega, replacing whatever it held before.
        Conexao.Execute("update delivery set data_emissao = data_entrega")

        ' New empresa numeric settings start at 14 and 1.9 where null; they are bare numbers
        ' stored into double(8,2).
        Conexao.Execute("alter table empresa add aliquota_imposto double(8,2)")
        Conexao.Execute("update empresa set aliquota_imposto = 14 where (aliquota_imposto is null)")

        Conexao.Execute("alter table empresa add taxa_cartao double(8,2)")
        Conexao.Execute("update empresa set taxa_cartao = 1.9 where (taxa_cartao is null)")

        ' Both new pesquisa_produto columns start at 14 in rows where they are null.
        Conexao.Execute("alter table pesquisa_produto add valor_imposto double(8,2)")
        Conexao.Execute("update pesquisa_produto set valor_imposto = 14 where (valor_imposto is null)")

        Conexao.Execute("alter table pesquisa_produto add valor_cartao double(8,2)")
        Conexao.Execute("update pesquisa_produto set valor_cartao = 14 where (valor_cartao is null)")

        Conexao.Execute("alter table empresa add taxa_cartao double(8,2)")
        Conexao.Execute("update empresa set taxa_cartao = 1.9 where (taxa_cartao is null)")

        ' taxa_consumacao is added to empresa here and to mesa below, and both start at 0.
        Conexao.Execute("alter table empresa add taxa_consumacao double(8,2)")
        Conexao.Execute("update empresa set taxa_consumacao = 0 where (taxa_consumacao is null)")

        ' aguardar_impressao is a single character using 'N' instead of the 'Sim'/'Nao' words the
        ' empresa flags use.
        Conexao.Execute("alter table comanda_b_temp add aguardar_impressao varchar(1)")
        Conexao.Execute("update comanda_b_temp set aguardar_impressao = 'N' where (aguardar_impressao is null)")

        Conexao.Execute("alter table cliente add valor_credito double(8,2)")
        Conexao.Execute("update cliente set valor_credito = 0 where (valor_credito is null)")

        Conexao.Execute("alter table empresa add colocar_credito varchar(3)")
        Conexao.Execute("update empresa set colocar_credito = 'Nao' where (colocar_credito is null)")

        Conexao.Execute("alter table mesa add taxa_consumacao double(8,2)")
        Conexao.Execute("update mesa set taxa_consumacao = 0 where (taxa_consumacao is null)")

        ' contrato_lido also uses a one-character 'N', while observacao_leitura_contrato below is
        ' 200 characters of text seeded with 'Nao'.
        Conexao.Execute("alter table empresa add contrato_lido varchar(1)")
        Conexao.Execute("update empresa set contrato_lido = 'N' where (contrato_lido is null)")

        Conexao.Execute("alter table empresa add observacao_leitura_contrato varchar(200)")
        Conexao.Execute("update empresa set observacao_leitura_contrato = 'Nao' where (observacao_leitura_contrato is null)")

        Conexao.Execute("alter table empresa add email_cancelamento_produto varchar(3)")
        Conexao.Execute("update empresa set email_cancelamento_produto = 'Nao' where (email_cancelamento_produto is null)")

        Conexao.Execute("alter table empresa add email_fechamento_de_caixa varchar(3)")
        Conexao.Execute("update empresa set email_fechamento_de_caixa = 'Nao' where (email_fechamento_de_caixa is null)")

        Conexao.Execute("alter table empresa add imprimir_controle_cozinheiro varchar(3)")
        Conexao.Execute("update empresa set imprimir_controle_cozinheiro = 'Nao' where (imprimir_controle_cozinheiro is null)")

        Conexao.Execute("alter table cliente add caminho_foto varchar(200)")
        Conexao.Execute("update cliente set caminho_foto = '' where (caminho_foto is null)")

        ' mesa_isenta is four characters, and its default '9999' fills that width.
        Conexao.Execute("alter table empresa add mesa_isenta varchar(4)")
        Conexao.Execute("update empresa set mesa_isenta = '9999' where (mesa_isenta is null)")

        Conexao.Execute("alter table empresa add controlar_tempo_preparo varchar(3)")
        Conexao.Execute("update empresa set controlar_tempo_preparo = 'Nao' where (controlar_tempo_preparo is null)")

        ' tempo_de_preparo is an integer starting at 0 for existing products.
        Conexao.Execute("alter table produto add tempo_de_preparo int")
        Conexao.Execute("update produto set tempo_de_preparo = 0 where (tempo_de_preparo is null)")

        ' tipo_despesa is two characters and id_despesa further down is six, and both start empty
        ' on existing expense rows.
        Conexao.Execute("alter table movimento_despesa add tipo_despesa varchar(2)")
        Conexao.Execute("update movimento_despesa set tipo_despesa = '' where (tipo_despesa is null)")

        Conexao.Execute("alter table empresa add cobrar_couvert varchar(3)")
        Conexao.Execute("update empresa set cobrar_couvert = 'Nao' where (cobrar_couvert is null)")

        ' Both time columns are seeded from the text '00:00', which MySQL reads as hours and
        ' minutes, so start and end both begin at midnight.
        Conexao.Execute("alter table empresa add hora_final_couvert time")
        Conexao.Execute("update empresa set hora_final_couvert = '00:00' where (hora_final_couvert is null)")

        Conexao.Execute("alter table empresa add hora_inicial_couvert time")
        Conexao.Execute("update empresa set hora_inicial_couvert = '00:00' where (hora_inicial_couvert is null)")

        ' The six-character default '000000' fills the varchar(6) column.
        Conexao.Execute("alter table empresa add id_produto_couvert varchar(6)")
        Conexao.Execute("update empresa set id_produto_couvert = '000000' where (id_produto_couvert is null)")

        Conexao.Execute("alter table mesa add ref_02 varchar(10)")
        Conexao.Execute("update mesa set ref_02 = '' where (ref_02 is null)")

        Conexao.Execute("alter table empresa add pergunta_imprimir_cancelamento_cozinha varchar(3)")
        Conexao.Execute("update empresa set pergunta_imprimir_cancelamento_cozinha = 'Nao' where (pergunta_imprimir_cancelamento_cozinha is null)")

        ' semana_1 through semana_4 are four numeric product columns, each starting at 0.
        Conexao.Execute("alter table produto add semana_1 double(8,2)")
        Conexao.Execute("update produto set semana_1 = 0 where (semana_1 is null)")
        Conexao.Execute("alter table produto add semana_2 double(8,2)")
        Conexao.Execute("update produto set semana_2 = 0 where (semana_2 is null)")
        Conexao.Execute("alter table produto add semana_3 double(8,2)")
        Conexao.Execute("update produto set semana_3 = 0 where (semana_3 is null)")
        Conexao.Execute("alter table produto add semana_4 double(8,2)")
        Conexao.Execute("update produto set semana_4 = 0 where (semana_4 is null)")

        Conexao.Execute("alter table empresa add perguntar_imprimir_via_cliente varchar(3)")
        Conexao.Execute("update empresa set perguntar_imprimir_via_cliente = 'Sim' where (perguntar_imprimir_via_cliente is null)")

        Conexao.Execute("alter table movimento_despesa add id_despesa varchar(6)")
        Conexao.Execute("update movimento_despesa set id_despesa = '' where (id_despesa is null)")

        Conexao.Execute("alter table permissao add pesq_ult_pedido varchar(1)")
        Conexao.Execute("update permissao set pesq_ult_pedido = '0' where (pesq_ult_pedido is null)")

        Conexao.Execute("alter table empresa add email_baixa_manual_estoque varchar(3)")
        Conexao.Execute("update empresa set email_baixa_manual_estoque = 'Nao' where (email_baixa_manual_estoque is null)")

        ' cod_prod_balanca is six characters, the same width as the id_produto columns created in
        ' this routine.
        Conexao.Execute("alter table empresa add cod_prod_balanca varchar(6)")
        Conexao.Execute("update empresa set cod_prod_balanca = '' where (cod_prod_balanca is null)")

        Conexao.Execute("alter table empresa add desc_prod_balanca varchar(50)")
        Conexao.Execute("update empresa set desc_prod_balanca = '' where (desc_prod_balanca is null)")

        ' Shown after every statement has been attempted, whether or not any of them failed,
        ' because errors were suppressed; the box stays up until the user closes it.
        MsgBox("Processo de atualização Do banco de dados finalizado.", vbInformation + vbOKOnly, "Informação.")

    End Sub

End Class
