/* Stand-in for the outside equation translator of the model tools (test_input.exe, make_solve_dll.bat,
   make_risolve_dll.bat), which is not available. It reads a model in the stand-in's own language from
   DIR/Fcn.mpl, with N = line 1 of DIR/Neq.mpl and NParm = line 1 of DIR/Nparam.mpl:
     # comment (to the end of the line)
     name := expr;      a named value, usable in the statements after it
     f[i] := expr;      right side of component i, each of f[1..N] exactly once
   expr: numbers, x[i] (1..N), p[j] (1..NParm), t, names, + - * / ^ (right-assoc.), ( ), unary minus,
   exp ln log (both natural) sqrt sin cos tan abs; all in double. Statements may span lines.
   mpl -c DIR  prints "no errors ..." or one "Line n: ..." per error (the report of test_input.exe).
   mpl -g DIR  prints C code: NEQ, NPAR and model_f(t, x, p, f) with x[1..N], p[0..NParm-1] (p[0] is
               p[1] of the model), f[1..N]; exits 1 (errors on stderr) if the model has errors. */
#include <ctype.h>
#include <setjmp.h>
#include <stdarg.h>
#include <math.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

static char *s, *out, nm[1000][64];
static size_t ol, oc;
static int ln = 1, tl, N, NP, nerr, nn, *fl;
static FILE *rep;
static jmp_buf jb;
static const char *fn[] = {"exp", "ln", "log", "sqrt", "sin", "cos", "tan", "abs"},
                  *cf[] = {"exp", "log", "log", "sqrt", "sin", "cos", "tan", "fabs"};

static void report(int jump, int line, const char *f, ...)
{
    va_list a;
    va_start(a, f);
    fprintf(rep, "Line %d: ", line);
    vfprintf(rep, f, a);
    fputc('\n', rep);
    va_end(a);
    nerr++;
    if (jump) longjmp(jb, 1);
}

static void put(const char *f, ...)
{
    va_list a;
    int k;
    va_start(a, f);
    k = vsnprintf(0, 0, f, a);
    va_end(a);
    if (ol + k + 1 > oc) out = realloc(out, oc = 2 * (ol + k + 1));
    va_start(a, f);
    vsnprintf(out + ol, k + 1, f, a);
    va_end(a);
    ol += k;
}

static void sp(void) /* skips blanks and comments, counting lines */
{
    for (;;) {
        while (isspace((unsigned char)*s)) ln += *s++ == '\n';
        if (*s != '#') break;
        while (*s && *s != '\n') s++;
    }
    tl = ln;
}

static int ident(char *w)
{
    int k = 0;
    sp();
    if (!isalpha((unsigned char)*s) && *s != '_') return 0;
    while (isalnum((unsigned char)*s) || *s == '_') {
        if (k > 62) report(1, tl, "name too long");
        w[k++] = *s++;
    }
    w[k] = 0;
    return k;
}

static void need(const char *t)
{
    sp();
    if (strncmp(s, t, strlen(t))) report(1, tl, *s ? "'%s' expected before '%c'" : "'%s' expected at the end", t, *s);
    s += strlen(t);
}

static int idx(const char *w, int max)
{
    long v;
    need("[");
    sp();
    if (!isdigit((unsigned char)*s)) report(1, tl, "integer index expected in %s[...]", w);
    v = strtol(s, &s, 10);
    need("]");
    if (v < 1 || v > max) report(1, tl, "index %s[%ld] out of range 1..%d", w, v, max);
    return (int)v;
}

static int lookup(const char *w, const char **t, int n)
{
    while (n-- > 0)
        if (!strcmp(w, t[n])) return n;
    return -1;
}

static int defined(const char *w)
{
    int i;
    for (i = 0; i < nn; i++)
        if (!strcmp(w, nm[i])) return 1;
    return 0;
}

static void expr(void);

static void unary(void)
{
    char w[64];
    size_t at;
    int k;
    sp();
    if (*s == '-' || *s == '+') {
        put("(%c", *s++);
        unary();
        put(")");
        return;
    }
    at = ol;
    if (isdigit((unsigned char)*s) || (*s == '.' && isdigit((unsigned char)s[1]))) {
        double v = strtod(s, &s);
        if (!isfinite(v)) report(1, tl, "number out of range");
        put("%.17e", v);
    } else if (*s == '(') {
        s++;
        put("(");
        expr();
        need(")");
        put(")");
    } else if (ident(w)) {
        if (!strcmp(w, "x")) put("x[%d]", idx(w, N));
        else if (!strcmp(w, "p")) put("p[%d]", idx(w, NP) - 1);
        else if (!strcmp(w, "t")) put("t");
        else if ((k = lookup(w, fn, 8)) >= 0) {
            need("(");
            put("%s(", cf[k]);
            expr();
            need(")");
            put(")");
        } else if (defined(w)) put("v_%s", w);
        else report(1, tl, "'%s' is not defined before use", w);
    } else report(1, tl, *s == ';' || !*s ? "expression expected" : "unexpected '%c'", *s);
    sp();
    if (*s == '^') { /* a ^ b -> pow(a, b), b may carry a sign and another ^ */
        s++;
        put(",");
        unary();
        put(")");
        out = realloc(out, oc += 4);
        memmove(out + at + 4, out + at, ol - at + 1);
        memcpy(out + at, "pow(", 4);
        ol += 4;
    }
}

static void term(void)
{
    unary();
    while (sp(), *s == '*' || *s == '/') {
        put("%c", *s++);
        unary();
    }
}

static void expr(void)
{
    term();
    while (sp(), *s == '+' || *s == '-') {
        put("%c", *s++);
        term();
    }
}

static char *slurp(const char *dir, const char *name, int need_it)
{
    char path[4096];
    FILE *f;
    long n;
    char *b;
    snprintf(path, sizeof path, "%s/%s", dir, name);
    if (!(f = fopen(path, "rb"))) {
        if (need_it) report(0, 0, "%s cannot be read", name);
        return 0;
    }
    fseek(f, 0, SEEK_END);
    n = ftell(f);
    rewind(f);
    b = calloc(n + 1, 1);
    n = (long)fread(b, 1, n, f);
    fclose(f);
    return b + (strncmp(b, "\xEF\xBB\xBF", 3) ? 0 : 3); /* UTF-8 mark */
}

static int count(const char *dir, const char *name, int min)
{
    char *b = slurp(dir, name, 1), *e;
    long v = b ? strtol(b, &e, 10) : -1;
    if (!b) return 0;
    if (e == b || v < min) report(0, 1, "%s must hold an integer >= %d on its first line", name, min), v = 0;
    return (int)v;
}

int main(int argc, char **argv)
{
    int gen = argc == 3 && !strcmp(argv[1], "-g"), i;
    char w[64], *volatile p = 0;
    if (argc != 3 || (!gen && strcmp(argv[1], "-c"))) {
        fprintf(stderr, "usage: mpl -c|-g DIR\n");
        return 2;
    }
    rep = gen ? stderr : stdout;
    N = count(argv[2], "Neq.mpl", 1);
    NP = count(argv[2], "Nparam.mpl", 0);
    fl = calloc(N + 1, sizeof *fl);
    if (!(s = slurp(argv[2], "Fcn.mpl", 1))) s = "";
    for (;;) {
        sp();
        if (!*s) break;
        if (!setjmp(jb)) {
            p = 0;
            if (!ident(w)) report(1, tl, "a statement starts with a name or f[i]");
            if (!strcmp(w, "f")) {
                i = idx(w, N);
                if (fl[i]) report(1, tl, "f[%d] is defined twice (first in line %d)", i, fl[i]);
                fl[i] = tl;
                put(" f[%d] = ", i);
            } else {
                if (!strcmp(w, "x") || !strcmp(w, "p") || !strcmp(w, "t") || lookup(w, fn, 8) >= 0)
                    report(1, tl, "'%s' is a reserved name", w);
                if (defined(w)) report(1, tl, "'%s' is defined twice", w);
                if (nn == 1000) report(1, tl, "too many names");
                p = w;
                put(" double v_%s = ", w);
            }
            need(":=");
            expr();
            need(";");
            put(";\n");
        } else /* skips the rest of the statement */
            while (sp(), *s && *s++ != ';') ;
        if (p) strcpy(nm[nn++], p);
    }
    for (i = 1; i <= N; i++)
        if (!fl[i]) report(0, ln, "f[%d] is not defined", i);
    if (!gen && !nerr) printf("Fcn.mpl: no errors found (N = %d, NParm = %d).\n", N, NP);
    if (gen && !nerr)
        printf("#include <math.h>\n#define NEQ %d\n#define NPAR %d\n"
               "static void model_f(double t, const double *x, const double *p, double *f)\n{\n"
               " (void)t; (void)x; (void)p;\n%s}\n", N, NP, out ? out : "");
    return gen && nerr;
}
