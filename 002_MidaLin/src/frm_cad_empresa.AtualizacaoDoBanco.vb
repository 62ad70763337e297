' Brings an existing MySQL database up to the schema by running a fixed list of statements, one
' after another, on the shared Conexao connection when this handler runs. Most steps add a column
' with ALTER TABLE ... ADD and then fill rows where it is null with a default such as 'Nao',
' 'Sim', '0', '1' or an empty string. Two tables are created with CREATE TABLE IF NOT EXISTS, and
' two id_usuario columns are redefined with MODIFY. Errors are ignored, so a column that already
' exists makes its ADD fail quietly, which lets the whole list run again. Every UPDATE filters on
' IS NULL, so a rerun never overwrites a value that is already set.
Partial Public Class frm_cad_empresa
    Inherits Form

    Private Sub Button1_Click(sender As Object, e As EventArgs)

        ' With Resume Next, any statement that raises is skipped and the next one runs. That
        ' covers adding a column that already exists or altering a table that is absent.
        On Error Resume Next


        ' prox_ctrec gets no null backfill anywhere in the list, so existing rows keep null in it.
        Conexao.Execute("alter table empresa add prox_ctrec varchar(9)")

        ' int(1) is only a MySQL display width, not a range limit. The column is seeded with '1'
        ' further down, as prox_entrega is.
        Conexao.Execute("alter table empresa add qtde_vias_impressao_delivery int(1)")
        Conexao.Execute("alter table empresa add prox_entrega varchar(9)")
        Conexao.Execute("alter table empresa add controla_entrega varchar(3)")
        Conexao.Execute("alter table empresa add abre_comanda varchar(3)")
        Conexao.Execute("alter table empresa add solicitar_mesa varchar(3)")
        Conexao.Execute("alter table empresa add imprimir_fp_via_cliente varchar(3)")
        ' Six characters wide, so the zero-padded seed '000001' set further down fills it exactly.
        Conexao.Execute("alter table empresa add prox_cupom varchar(6)")
        Conexao.Execute("alter table empresa add zera_entrega_automatico varchar(3)")
        ' The mostra_ columns are backfilled to 'Sim' further down, while most other new empresa
        ' flags default to 'Nao'.
        Conexao.Execute("alter table empresa add mostra_dinheiro varchar(3)")
        Conexao.Execute("alter table empresa add mostra_cheque varchar(3)")
        Conexao.Execute("alter table empresa add mostra_cartao_debito varchar(3)")
        Conexao.Execute("alter table empresa add mostra_cartao_credito varchar(3)")
        Conexao.Execute("alter table empresa add mostra_ticket varchar(3)")
        Conexao.Execute("alter table empresa add mostra_sangria varchar(3)")
        Conexao.Execute("alter table empresa add mostra_entrada varchar(3)")
        Conexao.Execute("alter table empresa add mostra_fiado varchar(3)")
        Conexao.Execute("alter table empresa add conta_resumida varchar(3)")
        Conexao.Execute("alter table empresa add unificar_comanda_cozinha varchar(3)")
        ' The backfill comes right after the add because existing rows get null in a new column.
        ' On a rerun the add fails but this update still runs, and it only touches rows still
        ' null, such as a row inserted later without a value.
        Conexao.Execute("update empresa set unificar_comanda_cozinha = 'Nao' where (unificar_comanda_cozinha is null)")
        Conexao.Execute("alter table empresa add controle_entrega varchar(5)")
        Conexao.Execute("update empresa set controle_entrega = 'Geral' where (controle_entrega is null)")
        Conexao.Execute("alter table empresa add juntar_itens varchar(3)")
        Conexao.Execute("update empresa set juntar_itens = 'Nao' where (juntar_itens is null)")
        ' quant_ent_hora is int but is seeded with the quoted '30', which MySQL converts to the
        ' number 30.
        Conexao.Execute("alter table empresa add quant_ent_hora int")
        Conexao.Execute("update empresa set quant_ent_hora = '30' where (quant_ent_hora is null)")
        ' double(8,2) allows 8 digits with 2 after the point, so the largest value is 999999.99.
        ' caixa and caixa_af get the same four columns, and valor_troco is the only one of them
        ' with no zero backfill.
        Conexao.Execute("alter table caixa add valor_troco double(8,2)")
        Conexao.Execute("alter table caixa add valor_fiado double(8,2)")
        Conexao.Execute("alter table caixa add valor_entrega double(8,2)")
        Conexao.Execute("alter table caixa add valor_pagamento_parcial double(8,2)")
        Conexao.Execute("alter table caixa add retira varchar(3)")
        Conexao.Execute("update caixa set retira = 'Nao' where (retira is null)")
        Conexao.Execute("alter table caixa_af add valor_troco double(8,2)")
        Conexao.Execute("alter table caixa_af add valor_fiado double(8,2)")
        Conexao.Execute("alter table caixa_af add valor_entrega double(8,2)")
        Conexao.Execute("alter table caixa_af add valor_pagamento_parcial double(8,2)")

        ' nome_cliente and comanda_bloqueada get their defaults ('' and 'Nao') only near the end
        ' of the list, while retira is filled straight away.
        Conexao.Execute("alter table mesa add nome_cliente varchar(50)")
        Conexao.Execute("alter table mesa add comanda_bloqueada varchar(3)")
        Conexao.Execute("alter table mesa add retira varchar(3)")
        Conexao.Execute("update mesa set retira = 'Nao' where (retira is null)")
        Conexao.Execute("alter table delivery add id_comanda varchar(9)")
        Conexao.Execute("alter table delivery add id_entrega varchar(9)")
        Conexao.Execute("alter table delivery add maquina_cartao varchar(3)")
        Conexao.Execute("alter table delivery add troco_para varchar(9)")
        Conexao.Execute("alter table delivery add horario_entrega varchar(5)")
        ' The two date columns, status_retirada and nome_cliente get no backfill. The other new
        ' delivery columns are set to '' further down.
        Conexao.Execute("alter table delivery add data_entrega date")
        Conexao.Execute("alter table delivery add data_retirada date")
        Conexao.Execute("alter table delivery add status_retirada varchar(1)")
        Conexao.Execute("alter table delivery add observacao varchar(100)")
        Conexao.Execute("alter table delivery add nome_cliente varchar(50)")
        Conexao.Execute("alter table permissao add controle_entrega varchar(3)")
        Conexao.Execute("alter table comanda_a add id_mesa varchar(4)")
        Conexao.Execute("alter table comanda_b add id_mesa varchar(4)")


        ' varchar(8) holds hh:mm:ss, but the backfill below writes the five-character '00:00'.
        Conexao.Execute("alter table comanda_b add horario_lcto varchar(8)")
        Conexao.Execute("alter table comanda_b add cliente_retira varchar (3)")
        Conexao.Execute("update comanda_b set cliente_retira = 'Nao' where (cliente_retira is null)")

        Conexao.Execute("alter table comanda_b add id_familia varchar(6)")

        ' Tax columns for produto. Their defaults are applied near the end of the list: id_cfop
        ' '5102' with 'Venda', origin '0', ST '102' and rate 0.
        Conexao.Execute("alter table produto add id_cfop varchar(4)")
        Conexao.Execute("alter table produto add descricao_cfop varchar(50)")
        Conexao.Execute("alter table produto add id_origem_icms varchar(3)")
        Conexao.Execute("alter table produto add descricao_origem_icms varchar(150)")
        Conexao.Execute("alter table produto add id_ST varchar(3)")
        Conexao.Execute("alter table produto add descricao_ST varchar(150)")
        Conexao.Execute("alter table produto add aliq_ICMS double(8,2)")
        Conexao.Execute("alter table produto add letra_aliquota varchar(3)")
        Conexao.Execute("alter table produto add descricao_completa varchar(200)")

        Conexao.Execute("alter table produto add produto_comodato varchar(3)")
        Conexao.Execute("alter table produto add valor_comodato double(8,2)")
        Conexao.Execute("update produto set produto_comodato = 'Nao' where (produto_comodato is null)")
        Conexao.Execute("update produto set valor_comodato = '0' where (valor_comodato is null)")
        Conexao.Execute("update produto set letra_aliquota = '' where (letra_aliquota is null)")
        Conexao.Execute("update produto set descricao_completa = '' where (descricao_completa is null)")

        ' permissao flags use '0' and '1' rather than 'Sim'/'Nao'. diminuir_estoque and
        ' pesq_gerencia start at '0', and abre_caixa starts at '1'.
        Conexao.Execute("alter table permissao add diminuir_estoque varchar(3)")
        Conexao.Execute("update permissao set diminuir_estoque = '0' where (diminuir_estoque is null)")

        Conexao.Execute("alter table permissao add abre_caixa varchar(3)")
        Conexao.Execute("update permissao set abre_caixa = '1' where (abre_caixa is null)")

        Conexao.Execute("alter table permissao add pesq_gerencia varchar(3)")
        Conexao.Execute("update permissao set pesq_gerencia = '0' where (pesq_gerencia is null)")

        Conexao.Execute("alter table itens_excluidos add id_referencia varchar(12)")

        Conexao.Execute("alter table usuario add funcao varchar(20)")
        Conexao.Execute("update usuario set funcao = 'Outros' where (funcao is null)")

        ' Deferred backfills for columns added earlier in the list; they depend on those ADDs
        ' having run first. If an ADD failed for a reason other than the column already existing,
        ' the matching update also fails here and is skipped, leaving no default.
        Conexao.Execute("update caixa set valor_fiado = '0' where(valor_fiado is null)")
        Conexao.Execute("update caixa set valor_entrega = '0' where (valor_entrega is null)")
        Conexao.Execute("update caixa set valor_pagamento_parcial = '0' where (valor_pagamento_parcial is null)")
        Conexao.Execute("update caixa_af set valor_fiado = '0' where(valor_fiado is null)")
        Conexao.Execute("update caixa_af set valor_entrega = '0' where (valor_entrega is null)")
        Conexao.Execute("update caixa_af set valor_pagamento_parcial = '0' where (valor_pagamento_parcial is null)")
        Conexao.Execute("update empresa set prox_entrega = '1' where(prox_entrega is null)")
        Conexao.Execute("update empresa set qtde_vias_impressao_delivery = '1' where(qtde_vias_impressao_delivery is null)")
        Conexao.Execute("update empresa set controla_entrega = 'Nao' where (controla_entrega is null)")
        Conexao.Execute("update empresa set abre_comanda = 'Nao' where (abre_comanda is null)")
        Conexao.Execute("update empresa set solicitar_mesa = 'Nao' where (solicitar_mesa is null)")
        Conexao.Execute("update empresa set imprimir_fp_via_cliente = 'Nao' where (imprimir_fp_via_cliente is null)")
        Conexao.Execute("update empresa set prox_cupom = '000001' where (prox_cupom is null)")
        Conexao.Execute("update empresa set zera_entrega_automatico = 'Nao' where (zera_entrega_automatico is null)")
        Conexao.Execute("update empresa set mostra_dinheiro = 'Sim' where (mostra_dinheiro is null)")
        Conexao.Execute("update empresa set mostra_cheque = 'Sim' where (mostra_cheque is null)")
        Conexao.Execute("update empresa set mostra_cartao_debito = 'Sim' where (mostra_cartao_debito is null)")
        Conexao.Execute("update empresa set mostra_cartao_credito = 'Sim' where (mostra_cartao_credito is null)")
        Conexao.Execute("update empresa set mostra_ticket = 'Sim' where (mostra_ticket is null)")
        Conexao.Execute("update empresa set mostra_sangria = 'Sim' where (mostra_sangria is null)")
        Conexao.Execute("update empresa set mostra_entrada = 'Sim' where (mostra_entrada is null)")
        Conexao.Execute("update empresa set mostra_fiado = 'Sim' where (mostra_fiado is null)")
        Conexao.Execute("update empresa set conta_resumida = 'Nao' where (conta_resumida is null)")
        Conexao.Execute("update mesa set comanda_bloqueada = 'Nao' where (comanda_bloqueada is null)")
        Conexao.Execute("update mesa set nome_cliente = '' where (nome_cliente is null)")
        Conexao.Execute("update delivery set id_comanda = '' where (id_comanda is null)")
        Conexao.Execute("update delivery set id_entrega = '' where (id_entrega is null)")
        Conexao.Execute("update delivery set maquina_cartao = '' where (maquina_cartao is null)")
        Conexao.Execute("update delivery set troco_para = '' where (troco_para is null)")
        Conexao.Execute("update delivery set horario_entrega = '' where (horario_entrega is null)")
        Conexao.Execute("update delivery set observacao = '' where (observacao is null)")
        Conexao.Execute("update permissao set controle_entrega = '1' where (controle_entrega is null)")
        Conexao.Execute("update comanda_a set id_mesa = '' where (id_mesa is null)")
        Conexao.Execute("update comanda_b set id_mesa = '' where (id_mesa is null)")
        Conexao.Execute("update comanda_b set horario_lcto = '00:00' where (horario_lcto is null)")
        Conexao.Execute("update itens_excluidos set id_referencia = '0000' where (id_referencia is null)")
        Conexao.Execute("update produto set id_cfop = '5102' where (id_cfop is null)")
        Conexao.Execute("update produto set descricao_cfop = 'Venda' where (descricao_cfop is null)")
        Conexao.Execute("update produto set id_origem_icms = '0' where (id_origem_icms is null)")
        Conexao.Execute("update produto set descricao_origem_icms = '0 - Nacional, exceto as indicadas nos códigos 3, 4, 5 e 8' where (descricao_origem_icms is null)")
        ' The WHERE uses id_st and descricao_st in lower case. MySQL column names are
        ' case-insensitive, so these match id_ST and descricao_ST.
        Conexao.Execute("update produto set id_ST = '102' where (id_st is null)")
        Conexao.Execute("update produto set descricao_ST = 'Tributada sem permissão de crédito' where (descricao_st is null)")
        Conexao.Execute("update produto set aliq_icms = '0' where (aliq_icms is null)")
        ' MODIFY redefines id_usuario as varchar(14) on every run, whatever its earlier type.
        ' Unlike ADD, it does not fail when repeated.
        Conexao.Execute("alter table comanda_b modify id_usuario varchar(14)")
        Conexao.Execute("alter table comanda_temp modify id_usuario varchar(14)")
        ' IF NOT EXISTS makes the create a no-op on later runs, so these two tables do not rely on
        ' error skipping. A table that already exists keeps its current columns.
        Conexao.Execute("create table if not exists controle_entrega (id_interno int not null primary key auto_increment,data DATE,quantidade int(4))")
        Conexao.Execute("create table if not exists controle_entrega_hora (id_interno int not null primary key auto_increment,data date,hora varchar(5),telefone_cliente varchar(15),nome_cliente varchar(50),id_usuario varchar(10))")
        ' comanda_temp gets id_mesa as comanda_a and comanda_b do, but without the '' backfill
        ' they received.
        Conexao.Execute("alter table comanda_temp add id_mesa varchar(4)")

        ' New empresa flag whose backfill defaults it to 'Sim' rather than 'Nao'.
        Conexao.Execute("alter table empresa add baixa_delivery varchar(3)")
        Conexao.Execute("update empresa set baixa_delivery = 'Sim' where (baixa_delivery is null)")

        ' Two extra print names per product, each with a four-character printer column. All four
        ' are filled with '' so older rows hold no nulls.
        Conexao.Execute("alter table produto add produto_imprimir_1 varchar(50)")
        Conexao.Execute("alter table produto add produto_imprimir_2 varchar(50)")
        Conexao.Execute("alter table produto add impressora_produto_imprimir_1 varchar(4)")
        Conexao.Execute("alter table produto add impressora_produto_imprimir_2 varchar(4)")
        Conexao.Execute("update produto set produto_imprimir_1 = '' where (produto_imprimir_1 is null)")
        Conexao.Execute("update produto set produto_imprimir_2 = '' where (produto_imprimir_2 is null)")
        Conexao.Execute("update produto set impressora_produto_imprimir_1 = '' where (impressora_produto_imprimir_1 is null)")
        Conexao.Execute("update produto set impressora_produto_imprimir_2 = '' where (impressora_produto_imprimir_2 is null)")

        Conexao.Execute("alter table empresa add prox_ctrec varchar(9)")


        Conexao.Execute("update produto set produto_comodato = 'Nao' where (produto_comodato is null)")

        ' turno is added to five tables with no backfill, so rows that existed before keep null in
        ' it.
        Conexao.Execute("alter table caixa add turno varchar(5)")
        Conexao.Execute("alter table caixa_af add turno varchar(5)")
        Conexao.Execute("alter table comanda_a add turno varchar(5)")
        Conexao.Execute("alter table comanda_b add turno varchar(5)")
        Conexao.Execute("alter table itens_excluidos add turno varchar(5)")
    End Sub
End Class
