/*
 * Stand-in for the SAT fiscal device and its manufacturer DLL ("SAT.dll", declared in
 * 004_TelmeTo/src/SAT/SATfuncaoDll.vb). Not the device: a plain native library that answers the
 * six calls the program makes in the device's reply format (fields separated by "|"), computed
 * from what it is sent. It issues the CF-e from the sale XML (item and total values by the
 * indRegra rule, access key with its check digit, serial number, number and date filled), keeps
 * the last CF-e so the last sale can be cancelled and the status reports it, keeps each
 * session's reply for ConsultarNumeroSessao, and keeps a log for ExtrairLogs.
 * State lives in the folder named by SAT_STANDIN_DIR (default "sat-standin" in the current
 * folder). The emitter's registry data, which the device holds from its activation, come from
 * SAT_EMIT_XNOME, SAT_EMIT_XLGR, SAT_EMIT_NRO, SAT_EMIT_XBAIRRO, SAT_EMIT_XMUN, SAT_EMIT_CEP;
 * SAT_NSERIE and SAT_CUF set the device's serial number and state code.
 * Build: make -C stubs/SAT  (gives libsat.so)
 */
#include <stdarg.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <time.h>
#include <ctype.h>
#include <sys/stat.h>

/* ---- text buffer ---- */
typedef struct { char *p; size_t n, cap; } Buf;

static void put(Buf *b, const char *s, size_t n) {
    if (b->n + n + 1 > b->cap) {
        b->cap = (b->n + n + 1) * 2;
        b->p = realloc(b->p, b->cap);
    }
    memcpy(b->p + b->n, s, n);
    b->n += n;
    b->p[b->n] = 0;
}
static void puts_(Buf *b, const char *s) { put(b, s, strlen(s)); }
static void putf(Buf *b, const char *fmt, ...) __attribute__((format(printf, 2, 3)));
static void putf(Buf *b, const char *fmt, ...) {
    char tmp[4096];
    va_list ap;
    va_start(ap, fmt);
    int n = vsnprintf(tmp, sizeof tmp, fmt, ap);
    va_end(ap);
    put(b, tmp, n < (int)sizeof tmp ? (size_t)n : sizeof tmp - 1);
}

/* ---- settings and state files ---- */
static const char *cfg(const char *name, const char *dflt) {
    const char *v = getenv(name);
    return v && *v ? v : dflt;
}
static const char *pasta(void) { return cfg("SAT_STANDIN_DIR", "sat-standin"); }

static void caminho(char *out, size_t n, const char *nome) {
    snprintf(out, n, "%s/%s", pasta(), nome);
}
static char *ler(const char *nome) {
    char c[1024];
    caminho(c, sizeof c, nome);
    FILE *f = fopen(c, "rb");
    if (!f) return NULL;
    fseek(f, 0, SEEK_END);
    long n = ftell(f);
    fseek(f, 0, SEEK_SET);
    char *s = malloc(n + 1);
    s[fread(s, 1, n, f)] = 0;
    fclose(f);
    return s;
}
static void gravar(const char *nome, const char *texto, const char *modo) {
    char c[1024];
    mkdir(pasta(), 0777);
    caminho(c, sizeof c, "sessoes");
    mkdir(c, 0777);
    caminho(c, sizeof c, nome);
    FILE *f = fopen(c, modo);
    if (!f) return;
    fputs(texto, f);
    fclose(f);
}

/* ---- minimal reading of the XML the program writes ---- */
typedef struct { const char *a, *b; } Faixa; /* [a, b) */

/* Finds <tag ...>content</tag> or <tag/> inside r; returns the content (empty for <tag/>). */
static int achar(Faixa r, const char *tag, Faixa *conteudo, Faixa *inteiro) {
    size_t t = strlen(tag);
    for (const char *p = r.a; p && p + t + 1 < r.b; p++) {
        p = memchr(p, '<', r.b - p);
        if (!p) return 0;
        if (strncmp(p + 1, tag, t) != 0) continue;
        char c = p[1 + t];
        if (c != '>' && c != ' ' && c != '/' && c != '\n' && c != '\r') continue;
        const char *fim = memchr(p, '>', r.b - p);
        if (!fim) return 0;
        if (fim[-1] == '/') {
            if (conteudo) { conteudo->a = conteudo->b = fim + 1; }
            if (inteiro) { inteiro->a = p; inteiro->b = fim + 1; }
            return 1;
        }
        char fecha[128];
        snprintf(fecha, sizeof fecha, "</%s>", tag);
        const char *q = strstr(fim + 1, fecha);
        if (!q || q > r.b) return 0;
        if (conteudo) { conteudo->a = fim + 1; conteudo->b = q; }
        if (inteiro) { inteiro->a = p; inteiro->b = q + strlen(fecha); }
        return 1;
    }
    return 0;
}
/* Trimmed text of <tag> inside r, copied into out ("" when absent). */
static char *valor(Faixa r, const char *tag, char *out, size_t n) {
    Faixa c;
    out[0] = 0;
    if (!achar(r, tag, &c, NULL)) return out;
    while (c.a < c.b && isspace((unsigned char)*c.a)) c.a++;
    while (c.b > c.a && isspace((unsigned char)c.b[-1])) c.b--;
    size_t k = c.b - c.a < (long)n - 1 ? (size_t)(c.b - c.a) : n - 1;
    memcpy(out, c.a, k);
    out[k] = 0;
    return out;
}
static char *atributo(Faixa r, const char *tag, const char *nome, char *out, size_t n) {
    Faixa t;
    out[0] = 0;
    if (!achar(r, tag, NULL, &t)) return out;
    const char *fim = memchr(t.a, '>', t.b - t.a);
    char busca[64];
    snprintf(busca, sizeof busca, "%s=\"", nome);
    const char *p = strstr(t.a, busca);
    if (!p || p > fim) return out;
    p += strlen(busca);
    const char *q = strchr(p, '"');
    size_t k = q - p < (long)n - 1 ? (size_t)(q - p) : n - 1;
    memcpy(out, p, k);
    out[k] = 0;
    return out;
}

/* Decimal text ("12.3456") as an integer scaled by 10^casas. */
static long long decimal(const char *s, int casas) {
    long long v = 0;
    int neg = 0, dec = -1;
    while (isspace((unsigned char)*s)) s++;
    if (*s == '-') { neg = 1; s++; }
    for (; *s; s++) {
        if (*s == '.' || *s == ',') { if (dec >= 0) break; dec = 0; continue; }
        if (!isdigit((unsigned char)*s)) break;
        if (dec >= 0) { if (dec == casas) continue; dec++; }
        v = v * 10 + (*s - '0');
    }
    for (int i = dec < 0 ? 0 : dec; i < casas; i++) v *= 10;
    return neg ? -v : v;
}
static char *reais(long long centavos, char *out) {
    sprintf(out, "%s%lld.%02lld", centavos < 0 ? "-" : "", llabs(centavos) / 100, llabs(centavos) % 100);
    return out;
}

/* ---- base64 ---- */
static char *base64(const char *s) {
    static const char t[] = "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz0123456789+/";
    size_t n = strlen(s);
    char *o = malloc(4 * ((n + 2) / 3) + 1), *p = o;
    for (size_t i = 0; i < n; i += 3) {
        unsigned v = (unsigned char)s[i] << 16;
        if (i + 1 < n) v |= (unsigned char)s[i + 1] << 8;
        if (i + 2 < n) v |= (unsigned char)s[i + 2];
        *p++ = t[v >> 18 & 63];
        *p++ = t[v >> 12 & 63];
        *p++ = i + 1 < n ? t[v >> 6 & 63] : '=';
        *p++ = i + 2 < n ? t[v & 63] : '=';
    }
    *p = 0;
    return o;
}

/* ---- device helpers ---- */
static char *resposta;

static const char *responder(int sessao, const char *funcao, Buf *b, int guardar) {
    char nome[64], linha[256], agora[32];
    time_t t = time(NULL);
    strftime(agora, sizeof agora, "%Y%m%d%H%M%S", localtime(&t));
    if (guardar) {
        snprintf(nome, sizeof nome, "sessoes/%d.txt", sessao);
        gravar(nome, b->p, "wb");
    }
    const char *cod = strchr(b->p, '|');
    snprintf(linha, sizeof linha, "%s|%d|%s|%.5s\n", agora, sessao, funcao, cod ? cod + 1 : "");
    gravar("log.txt", linha, "ab");
    free(resposta);
    resposta = b->p;
    return resposta;
}

static int proximo_numero(void) {
    char *s = ler("numero.txt");
    int n = s ? atoi(s) + 1 : 1;
    free(s);
    if (n > 999999) n = 1;
    char t[16];
    sprintf(t, "%d", n);
    gravar("numero.txt", t, "wb");
    return n;
}

/* Module 11 check digit, weights 2..9 from the right; remainders 0 and 1 give 0. */
static int dv11(const char *s) {
    int soma = 0, peso = 2;
    for (int i = (int)strlen(s) - 1; i >= 0; i--) {
        soma += (s[i] - '0') * peso;
        peso = peso >= 9 ? 2 : peso + 1;
    }
    int r = soma % 11;
    return r < 2 ? 0 : 11 - r;
}

static int digitos(const char *s, size_t n) {
    if (strlen(s) != n) return 0;
    for (; *s; s++) if (!isdigit((unsigned char)*s)) return 0;
    return 1;
}

/* Key: cUF(2) AAMM(4) CNPJ(14) mod 59(2) nserieSAT(9) nCFe(6) cNF(6) DV(1). */
static void gerar_chave(const char *cnpj, const struct tm *d, int nCFe, int cNF, char *chave) {
    char base[64];
    snprintf(base, sizeof base, "%.2s%02d%02d%.14s59%09lld%06d%06d", cfg("SAT_CUF", "35"),
             d->tm_year % 100, d->tm_mon + 1, cnpj, atoll(cfg("SAT_NSERIE", "900004019")), nCFe, cNF);
    sprintf(chave, "%s%d", base, dv11(base));
}

static void emitente(Buf *x, Faixa emit) {
    char v[512];
    putf(x, "<emit><CNPJ>%s</CNPJ>", valor(emit, "CNPJ", v, sizeof v));
    putf(x, "<xNome>%s</xNome>", cfg("SAT_EMIT_XNOME", "EMITENTE DO SAT"));
    putf(x, "<enderEmit><xLgr>%s</xLgr>", cfg("SAT_EMIT_XLGR", "RUA DO EMITENTE"));
    putf(x, "<nro>%s</nro>", cfg("SAT_EMIT_NRO", "S/N"));
    putf(x, "<xBairro>%s</xBairro>", cfg("SAT_EMIT_XBAIRRO", "CENTRO"));
    putf(x, "<xMun>%s</xMun>", cfg("SAT_EMIT_XMUN", "SAO PAULO"));
    putf(x, "<CEP>%s</CEP></enderEmit>", cfg("SAT_EMIT_CEP", "01001000"));
    putf(x, "<IE>%s</IE>", valor(emit, "IE", v, sizeof v));
    if (*valor(emit, "IM", v, sizeof v)) putf(x, "<IM>%s</IM>", v);
    putf(x, "<cRegTrib>%s</cRegTrib>", *valor(emit, "cRegTrib", v, sizeof v) ? v : "3");
    if (*valor(emit, "cRegTribISSQN", v, sizeof v)) putf(x, "<cRegTribISSQN>%s</cRegTribISSQN>", v);
    putf(x, "<indRatISSQN>%s</indRatISSQN></emit>", *valor(emit, "indRatISSQN", v, sizeof v) ? v : "N");
}

/* Sale and cancellation replies carry an alert code after the return code; the others do not. */
static const char *erro(int sessao, const char *funcao, const char *codigo, const char *mensagem) {
    Buf b = {0};
    int alerta = codigo[1] == '6' || codigo[1] == '7';
    putf(&b, "%d|%s|%s%s||", sessao, codigo, alerta ? "0000|" : "", mensagem);
    return responder(sessao, funcao, &b, 1);
}

/* ---- the six calls ---- */

const char *EnviarDadosVenda(int numeroSessao, const char *codigoDeAtivacao, const char *dadosVenda) {
    const char *F = "EnviarDadosVenda";
    if (!codigoDeAtivacao || !*codigoDeAtivacao) return erro(numeroSessao, F, "06001", "Codigo de ativacao invalido.");
    Faixa doc = {dadosVenda, dadosVenda + strlen(dadosVenda)}, inf, ide, emit, dest, total, pgto, r;
    if (!achar(doc, "infCFe", &inf, NULL) || !achar(inf, "ide", &ide, NULL) || !achar(inf, "emit", &emit, NULL))
        return erro(numeroSessao, F, "06010", "Erro de validacao do conteudo: falta infCFe, ide ou emit.");
    char v[512], cnpj[64], versao[16];
    if (!digitos(valor(emit, "CNPJ", cnpj, sizeof cnpj), 14))
        return erro(numeroSessao, F, "06010", "Erro de validacao do conteudo: CNPJ do emitente invalido.");

    /* items: vProd = qCom x vUnCom, truncated (indRegra T) or rounded (A) to cents */
    Buf dets = {0};
    long long tProd = 0, tDesc = 0, tOutro = 0, tItens = 0, tICMS = 0, tPIS = 0, tCOFINS = 0;
    int itens = 0;
    Faixa det, resto = inf;
    while (achar(resto, "det", &det, &r)) {
        Faixa prod, imposto, obs, g;
        char nItem[16], regra[8];
        resto.a = r.b;
        if (!achar(det, "prod", &prod, NULL))
            return erro(numeroSessao, F, "06010", "Erro de validacao do conteudo: item sem prod.");
        long long q = decimal(valor(prod, "qCom", v, sizeof v), 4);
        long long u = decimal(valor(prod, "vUnCom", v, sizeof v), 3);
        valor(prod, "indRegra", regra, sizeof regra);
        long long bruto = q * u; /* 10^-7 */
        long long vProd = regra[0] == 'A' ? (bruto + 50000) / 100000 : bruto / 100000;
        long long vDesc = decimal(valor(prod, "vDesc", v, sizeof v), 2);
        long long vOutro = decimal(valor(prod, "vOutro", v, sizeof v), 2);
        long long vItem = vProd - vDesc + vOutro;
        tProd += vProd; tDesc += vDesc; tOutro += vOutro; tItens += vItem; itens++;

        putf(&dets, "<det nItem=\"%s\"><prod>", atributo(r, "det", "nItem", nItem, sizeof nItem));
        const char *campos[] = {"cProd", "cEAN", "xProd", "NCM", "CEST", "CFOP", "uCom", "qCom", "vUnCom"};
        for (size_t i = 0; i < sizeof campos / sizeof *campos; i++)
            if (*valor(prod, campos[i], v, sizeof v)) putf(&dets, "<%s>%s</%s>", campos[i], v, campos[i]);
        char a[32], b2[32], c[32];
        putf(&dets, "<vProd>%s</vProd><indRegra>%s</indRegra>", reais(vProd, a), regra[0] == 'A' ? "A" : "T");
        if (vDesc) putf(&dets, "<vDesc>%s</vDesc>", reais(vDesc, b2));
        if (vOutro) putf(&dets, "<vOutro>%s</vOutro>", reais(vOutro, c));
        putf(&dets, "<vItem>%s</vItem>", reais(vItem, a));
        if (achar(prod, "obsFiscoDet", NULL, &obs)) put(&dets, obs.a, obs.b - obs.a);
        puts_(&dets, "</prod>");
        if (achar(det, "imposto", &imposto, &g)) {
            /* taxes by the rates sent: ICMS on vItem, PIS/COFINS on their base */
            Faixa grupo;
            if ((achar(imposto, "ICMS00", &grupo, NULL) || achar(imposto, "ICMSSN900", &grupo, NULL)))
                tICMS += (vItem * decimal(valor(grupo, "pICMS", v, sizeof v), 2) + 5000) / 10000;
            if (achar(imposto, "PISAliq", &grupo, NULL) || achar(imposto, "PISOutr", &grupo, NULL))
                tPIS += (decimal(valor(grupo, "vBC", v, sizeof v), 2) * decimal(valor(grupo, "pPIS", a, sizeof a), 4) + 5000) / 10000;
            if (achar(imposto, "COFINSAliq", &grupo, NULL) || achar(imposto, "COFINSOutr", &grupo, NULL))
                tCOFINS += (decimal(valor(grupo, "vBC", v, sizeof v), 2) * decimal(valor(grupo, "pCOFINS", a, sizeof a), 4) + 5000) / 10000;
            put(&dets, g.a, g.b - g.a);
        }
        puts_(&dets, "</det>");
    }
    if (!itens) { free(dets.p); return erro(numeroSessao, F, "06010", "Erro de validacao do conteudo: CF-e sem itens."); }

    /* payments must cover the total; the change is what exceeds it */
    long long vCFe = tItens, pagos = 0;
    Buf mps = {0};
    Faixa mp;
    resto = inf;
    if (achar(inf, "pgto", &pgto, NULL)) {
        resto = pgto;
        while (achar(resto, "MP", &mp, &r)) {
            resto.a = r.b;
            char cMP[8], a[32];
            long long vMP = decimal(valor(mp, "vMP", v, sizeof v), 2);
            pagos += vMP;
            putf(&mps, "<MP><cMP>%s</cMP><vMP>%s</vMP>", valor(mp, "cMP", cMP, sizeof cMP), reais(vMP, a));
            if (*valor(mp, "cAdmC", v, sizeof v)) putf(&mps, "<cAdmC>%s</cAdmC>", v);
            puts_(&mps, "</MP>");
        }
    }
    if (!mps.n || pagos < vCFe) {
        free(dets.p); free(mps.p);
        return erro(numeroSessao, F, "06010", "Erro de validacao do conteudo: pagamentos menores que o total do CF-e.");
    }

    /* the CF-e as the device issues it */
    time_t t = time(NULL);
    struct tm d = *localtime(&t);
    int nCFe = proximo_numero(), cNF = rand_r(&(unsigned){(unsigned)t ^ (unsigned)numeroSessao}) % 1000000;
    char chave[64], dEmi[16], hEmi[16], doc_dest[32] = "", a[32], b2[32], c[32], e[32];
    gerar_chave(cnpj, &d, nCFe, cNF, chave);
    strftime(dEmi, sizeof dEmi, "%Y%m%d", &d);
    strftime(hEmi, sizeof hEmi, "%H%M%S", &d);
    if (achar(inf, "dest", &dest, NULL)) {
        valor(dest, "CNPJ", doc_dest, sizeof doc_dest);
        if (!*doc_dest) valor(dest, "CPF", doc_dest, sizeof doc_dest);
    }
    /* the QR signature stands for the device's RSA signature of the QR fields */
    Buf qr = {0};
    putf(&qr, "%s|%s%s|%s|%s", chave, dEmi, hEmi, reais(vCFe, a), doc_dest);
    char *assinatura = base64(qr.p);
    free(qr.p);

    Buf x = {0};
    atributo(doc, "infCFe", "versaoDadosEnt", versao, sizeof versao);
    putf(&x, "<?xml version=\"1.0\" encoding=\"UTF-8\"?><CFe><infCFe Id=\"CFe%s\" versao=\"0.07\" versaoDadosEnt=\"%s\" versaoSB=\"010000\">", chave, versao);
    putf(&x, "<ide><cUF>%.2s</cUF><cNF>%06d</cNF><mod>59</mod><nserieSAT>%09lld</nserieSAT><nCFe>%06d</nCFe>", chave, cNF, atoll(cfg("SAT_NSERIE", "900004019")), nCFe);
    putf(&x, "<dEmi>%s</dEmi><hEmi>%s</hEmi><cDV>%c</cDV><tpAmb>2</tpAmb>", dEmi, hEmi, chave[43]);
    putf(&x, "<CNPJ>%s</CNPJ>", valor(ide, "CNPJ", v, sizeof v));
    putf(&x, "<signAC>%s</signAC><assinaturaQRCODE>%s</assinaturaQRCODE>", valor(ide, "signAC", v, sizeof v), assinatura);
    putf(&x, "<numeroCaixa>%s</numeroCaixa></ide>", valor(ide, "numeroCaixa", v, sizeof v));
    emitente(&x, emit);
    puts_(&x, "<dest>");
    if (*doc_dest) putf(&x, strlen(doc_dest) > 11 ? "<CNPJ>%s</CNPJ>" : "<CPF>%s</CPF>", doc_dest);
    if (*doc_dest && *valor(dest, "xNome", v, sizeof v)) putf(&x, "<xNome>%s</xNome>", v);
    puts_(&x, "</dest>");
    if (achar(inf, "entrega", NULL, &r)) put(&x, r.a, r.b - r.a);
    put(&x, dets.p, dets.n);
    putf(&x, "<total><ICMSTot><vICMS>%s</vICMS><vProd>%s</vProd><vDesc>%s</vDesc>", reais(tICMS, a), reais(tProd, b2), reais(tDesc, c));
    putf(&x, "<vPIS>%s</vPIS><vCOFINS>%s</vCOFINS><vPISST>0.00</vPISST><vCOFINSST>0.00</vCOFINSST>", reais(tPIS, a), reais(tCOFINS, b2));
    putf(&x, "<vOutro>%s</vOutro></ICMSTot><vCFe>%s</vCFe>", reais(tOutro, c), reais(vCFe, e));
    if (achar(inf, "total", &total, NULL) && *valor(total, "vCFeLei12741", v, sizeof v)) putf(&x, "<vCFeLei12741>%s</vCFeLei12741>", v);
    puts_(&x, "</total><pgto>");
    put(&x, mps.p, mps.n);
    putf(&x, "<vTroco>%s</vTroco></pgto>", reais(pagos - vCFe, a));
    if (achar(inf, "infAdic", NULL, &r)) put(&x, r.a, r.b - r.a);
    puts_(&x, "</infCFe></CFe>");
    gravar("ultimo.xml", x.p, "wb");
    char *primeiro = ler("primeiro.txt");
    if (!primeiro) gravar("primeiro.txt", chave, "wb");
    free(primeiro);

    char *b64 = base64(x.p);
    Buf resp = {0};
    char ts[16];
    strftime(ts, sizeof ts, "%Y%m%d%H%M%S", &d);
    putf(&resp, "%d|06000|0000|Emitido com sucesso + conteudo notas.|||", numeroSessao);
    puts_(&resp, b64);
    putf(&resp, "|%s|CFe%s|%s|%s|%s", ts, chave, reais(vCFe, a), doc_dest, assinatura);
    free(b64); free(assinatura); free(x.p); free(dets.p); free(mps.p);
    return responder(numeroSessao, F, &resp, 1);
}

const char *CancelarUltimaVenda(int numeroSessao, const char *codigoDeAtivacao, const char *chave, const char *dadosCancelamento) {
    const char *F = "CancelarUltimaVenda";
    if (!codigoDeAtivacao || !*codigoDeAtivacao) return erro(numeroSessao, F, "07001", "Codigo de ativacao invalido.");
    char *venda = ler("ultimo.xml");
    char id[64] = "", v[512];
    Faixa doc = {venda, venda ? venda + strlen(venda) : NULL}, inf, ide, emit, dest, total;
    if (venda) atributo(doc, "infCFe", "Id", id, sizeof id);
    if (!venda || strstr(venda, "<CFeCanc>") || !chave || strcmp(chave, id) != 0) {
        free(venda);
        return erro(numeroSessao, F, "07002", "Cupom invalido: nao e a ultima venda.");
    }
    achar(doc, "infCFe", &inf, NULL);
    achar(inf, "ide", &ide, NULL);
    achar(inf, "emit", &emit, NULL);
    achar(inf, "total", &total, NULL);
    Faixa canc = {dadosCancelamento, dadosCancelamento + strlen(dadosCancelamento)}, cide;
    achar(canc, "ide", &cide, NULL);

    time_t t = time(NULL);
    struct tm d = *localtime(&t);
    int nCFe = proximo_numero(), cNF = rand_r(&(unsigned){(unsigned)t ^ (unsigned)numeroSessao}) % 1000000;
    char nova[64], dEmi[16], hEmi[16], doc_dest[32] = "", vCFe[32], cnpj[32], ts[16];
    gerar_chave(valor(emit, "CNPJ", cnpj, sizeof cnpj), &d, nCFe, cNF, nova);
    strftime(dEmi, sizeof dEmi, "%Y%m%d", &d);
    strftime(hEmi, sizeof hEmi, "%H%M%S", &d);
    strftime(ts, sizeof ts, "%Y%m%d%H%M%S", &d);
    valor(total, "vCFe", vCFe, sizeof vCFe);
    if (achar(inf, "dest", &dest, NULL)) {
        valor(dest, "CNPJ", doc_dest, sizeof doc_dest);
        if (!*doc_dest) valor(dest, "CPF", doc_dest, sizeof doc_dest);
    }
    Buf qr = {0};
    putf(&qr, "%s|%s%s|%s|%s", nova, dEmi, hEmi, vCFe, doc_dest);
    char *assinatura = base64(qr.p);
    free(qr.p);

    Buf x = {0};
    putf(&x, "<?xml version=\"1.0\" encoding=\"UTF-8\"?><CFeCanc><infCFe Id=\"CFe%s\" chCanc=\"%s\" versao=\"0.07\">", nova, id);
    putf(&x, "<dEmi>%s</dEmi>", valor(ide, "dEmi", v, sizeof v));
    putf(&x, "<hEmi>%s</hEmi>", valor(ide, "hEmi", v, sizeof v));
    putf(&x, "<ide><cUF>%.2s</cUF><cNF>%06d</cNF><mod>59</mod><nserieSAT>%09lld</nserieSAT><nCFe>%06d</nCFe>", nova, cNF, atoll(cfg("SAT_NSERIE", "900004019")), nCFe);
    putf(&x, "<dEmi>%s</dEmi><hEmi>%s</hEmi><cDV>%c</cDV><tpAmb>2</tpAmb>", dEmi, hEmi, nova[43]);
    putf(&x, "<CNPJ>%s</CNPJ>", valor(cide, "CNPJ", v, sizeof v));
    putf(&x, "<signAC>%s</signAC><assinaturaQRCODE>%s</assinaturaQRCODE>", valor(cide, "signAC", v, sizeof v), assinatura);
    putf(&x, "<numeroCaixa>%s</numeroCaixa></ide>", valor(cide, "numeroCaixa", v, sizeof v));
    emitente(&x, emit);
    puts_(&x, "<dest>");
    if (*doc_dest) putf(&x, strlen(doc_dest) > 11 ? "<CNPJ>%s</CNPJ>" : "<CPF>%s</CPF>", doc_dest);
    putf(&x, "</dest><total><vCFe>%s</vCFe></total><infAdic/></infCFe></CFeCanc>", vCFe);
    gravar("ultimo.xml", x.p, "wb");

    char *b64 = base64(x.p);
    Buf resp = {0};
    putf(&resp, "%d|07000|0000|Cupom cancelado com sucesso + conteudo CF-e-SAT cancelado.|||", numeroSessao);
    puts_(&resp, b64);
    putf(&resp, "|%s|CFe%s|%s|%s|%s", ts, nova, vCFe, doc_dest, assinatura);
    free(b64); free(assinatura); free(x.p); free(venda);
    return responder(numeroSessao, F, &resp, 1);
}

const char *ConsultarSAT(int numeroSessao) {
    Buf b = {0};
    putf(&b, "%d|08000|SAT em operacao||", numeroSessao);
    return responder(numeroSessao, "ConsultarSAT", &b, 1);
}

const char *ConsultarStatusOperacional(int numeroSessao, const char *codigoDeAtivacao) {
    const char *F = "ConsultarStatusOperacional";
    if (!codigoDeAtivacao || !*codigoDeAtivacao) return erro(numeroSessao, F, "10001", "Codigo de ativacao invalido.");
    char *ultimo = ler("ultimo.xml"), *primeiro = ler("primeiro.txt"), *log = ler("log.txt");
    char id[64] = "", dh[32] = "", d1[16], h1[16], agora[32];
    if (ultimo) {
        Faixa doc = {ultimo, ultimo + strlen(ultimo)}, ide;
        atributo(doc, "infCFe", "Id", id, sizeof id);
        achar(doc, "ide", &ide, NULL);
        snprintf(dh, sizeof dh, "%s%s", valor(ide, "dEmi", d1, sizeof d1), valor(ide, "hEmi", h1, sizeof h1));
    }
    time_t t = time(NULL);
    strftime(agora, sizeof agora, "%Y%m%d%H%M%S", localtime(&t));
    Buf b = {0};
    putf(&b, "%d|10000|Resposta com Sucesso.|||%09lld|DHCP|0.0.0.0|00:00:00:00:00:00|255.255.255.0|0.0.0.0|0.0.0.0|0.0.0.0|CONECTADO|ALTO|4 GB|%ld Bytes|%s|01.00.00|00.07|",
         numeroSessao, atoll(cfg("SAT_NSERIE", "900004019")), log ? (long)strlen(log) : 0L, agora);
    putf(&b, "%s|%s|%s|%s|%s|20240101|20340101|0", *id ? id + 3 : "", primeiro ? primeiro : "", *id ? id + 3 : "", dh, dh);
    free(ultimo); free(primeiro); free(log);
    return responder(numeroSessao, F, &b, 1);
}

const char *ExtrairLogs(int numeroSessao, const char *codigoDeAtivacao) {
    const char *F = "ExtrairLogs";
    if (!codigoDeAtivacao || !*codigoDeAtivacao) return erro(numeroSessao, F, "15001", "Codigo de ativacao invalido.");
    char *log = ler("log.txt");
    char *b64 = base64(log ? log : "");
    Buf b = {0};
    putf(&b, "%d|15000|Transferencia completa|||", numeroSessao);
    puts_(&b, b64);
    free(b64); free(log);
    return responder(numeroSessao, F, &b, 1);
}

const char *ConsultarNumeroSessao(int numeroSessao, const char *codigoDeAtivacao, int cNumeroDeSessao) {
    const char *F = "ConsultarNumeroSessao";
    if (!codigoDeAtivacao || !*codigoDeAtivacao) return erro(numeroSessao, F, "11001", "Codigo de ativacao invalido.");
    char nome[64];
    snprintf(nome, sizeof nome, "sessoes/%d.txt", cNumeroDeSessao);
    char *guardada = ler(nome);
    if (!guardada) return erro(numeroSessao, F, "11003", "Sessao nao existe.");
    Buf b = {0};
    puts_(&b, guardada);
    free(guardada);
    return responder(numeroSessao, F, &b, 0);
}
