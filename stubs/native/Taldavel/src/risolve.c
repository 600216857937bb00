/* Stand-in for the outside parameter-continuation library RiSolve.dll, which is not available.
   make_risolve_dll.bat compiles it with the model code from mpl.c into Taldavel/OUTPUT/RiSolve.dll.
   It follows the solutions x(q) of f(0, x, p) = 0 while q = p(NALPHA) (NALPHA = I_Risolv[1]) rises
   by |F_Risolv[3]| up to QMAX = F_Risolv[2], within [QMIN, QMAX] = F_Risolv[1..2]: tangent predictor
   and Newton corrector with finite-difference Jacobians (increments 1e-7 * max(|x_i|, HH[i]), HH[N+1]
   for q), converged when every |dx_i| <= F_Risolv[7] * (|x_i| + |YY[i]|), at most I_Risolv[11]
   iterations (I_Risolv[12] at the start point), at most I_Risolv[13] points, x within U1..U2.
   A point's index (I_Risolv[7]) is the number of eigenvalues of df/dx with positive real part
   (shifted QR in complex arithmetic); it is STABLE when all real parts are negative.
   Default build: Ready's RiSolve(F_Y, p, F_Risolv, I_Risolv, HH, YY, U1, U2, LIST, YYstep), one
   point a call (LIST = 0 starts a run from p(NALPHA)), writing results.dat, HTMLresults.dat,
   error.DAT and Tab_Exl.mlt (the solutions at QSOLV = F_Risolv[4]) in the current folder;
   I_Risolv[20] = -1 point done, 0 QMAX reached, else the codes of Ready's Diagnostics.
   -DRISOLVE9: the older RiSolve(F_Y, I_Param, p, F_Risolv, I_Risolv, H, YY, U1, U2), the whole run
   from q = QMIN in one call, writing stability.dat; I_Risolv[20] <= 0 when it ended without error,
   1 - 4 as that caller reports them. The caller's F_Y and p are not changed. */
#include <complex.h>
#include <float.h>
#include <math.h>
#include <stdio.h>
#include <string.h>

#ifdef RISOLVE9
#define F9 1
#else
#define F9 0
#endif
enum { n = NEQ, NS = 16 };
typedef double complex cx;
static double P[NPAR + 1], X[n + 1], JP[n * n], FQ[n + 1], HH[n + 2], YY[n + 2], U1[n + 1],
    U2[n + 1], SOL[NS][n + 1], Q, QMN, QMX, DQ, QS, TOL;
static int NA, LIM, LIM0, NSTEP, LIST, NSOL, IDX, CODE;

static void F(double *x, double q, double *f)
{
    P[NA - 1] = q;
    model_f(0, x, P, f);
}

static void jac(double *x, double q, double *J, double *fq, double *f0) /* J = df/dx, fq = df/dq */
{
    double f1[n + 1], h, v;
    int i, j;
    F(x, q, f0);
    for (j = 1; j <= n + 1; j++) {
        v = j <= n ? x[j] : q;
        h = 1e-7 * fmax(fabs(v), HH[j]);
        h = (v + h) - v;
        if (j <= n) x[j] = v + h, F(x, q, f1), x[j] = v;
        else F(x, q + h, f1);
        for (i = 1; i <= n; i++) *(j <= n ? &J[(i - 1) * n + j - 1] : &fq[i]) = (f1[i] - f0[i]) / h;
    }
}

static int gauss(const double *J, double *b) /* solves J y = b[1..n] in place; 1 = singular */
{
    double A[n * n], amax = 0, t;
    int i, j, k, m;
    memcpy(A, J, sizeof A);
    for (i = 0; i < n * n; i++) amax = fmax(amax, fabs(A[i]));
    for (k = 0; k < n; k++) {
        for (m = k, i = k + 1; i < n; i++)
            if (fabs(A[i * n + k]) > fabs(A[m * n + k])) m = i;
        if (!(fabs(A[m * n + k]) > 1e-13 * amax)) return 1;
        for (j = 0; j < n && m != k; j++) t = A[k * n + j], A[k * n + j] = A[m * n + j], A[m * n + j] = t;
        t = b[k + 1], b[k + 1] = b[m + 1], b[m + 1] = t;
        for (i = k + 1; i < n; i++) {
            t = A[i * n + k] / A[k * n + k];
            for (j = k; j < n; j++) A[i * n + j] -= t * A[k * n + j];
            b[i + 1] -= t * b[k + 1];
        }
    }
    for (k = n - 1; k >= 0; k--) {
        for (j = k + 1; j < n; j++) b[k + 1] -= A[k * n + j] * b[j + 1];
        b[k + 1] /= A[k * n + k];
    }
    return 0;
}

static int newton(double *x, double q, int lim) /* 0 converged, 1 singular, 2 no convergence */
{
    double J[n * n], f[n + 1], fq[n + 1];
    int i, it, ok;
    for (it = 0; it < lim; it++) {
        jac(x, q, J, fq, f);
        if (gauss(J, f)) return 1;
        for (ok = 1, i = 1; i <= n; i++) {
            x[i] -= f[i];
            if (!(fabs(f[i]) <= TOL * (fabs(x[i]) + fabs(YY[i])))) ok = 0;
        }
        if (ok) return 0;
    }
    return 2;
}

static int unstable(const double *J, int *stable) /* eigenvalues with Re > 0; stable: all Re < 0 */
{
    cx H[n][n], sn[n * n], x, y, mu, r;
    double cs[n * n], nrm = 0, off, ax;
    int i, j, k, g, m = n - 1, it = 0, pos = 0;
    for (i = 0; i < n * n; i++) H[i / n][i % n] = J[i], nrm += fabs(J[i]);
    for (*stable = 1; m >= 0;) {
        for (off = 0, j = 0; j < m; j++) off += cabs(H[m][j]);
        if (m == 0 || off <= DBL_EPSILON * nrm || it == 300) { /* H[m][m] is an eigenvalue */
            pos += creal(H[m][m]) > 0;
            if (!(creal(H[m][m]) < 0)) *stable = 0;
            m--, it = 0;
            continue;
        }
        x = H[m - 1][m - 1], y = H[m][m];
        r = csqrt((x - y) * (x - y) / 4 + H[m - 1][m] * H[m][m - 1]);
        mu = (x + y) / 2;
        mu += cabs(mu + r - y) < cabs(mu - r - y) ? r : -r; /* Wilkinson shift */
        if (++it % 10 == 0) mu += off;
        for (i = 0; i <= m; i++) H[i][i] -= mu;
        for (g = 0, j = 0; j < m; j++) /* H - mu = Q R by Givens rotations ... */
            for (i = j + 1; i <= m; i++, g++) {
                x = H[j][j], y = H[i][j], ax = hypot(cabs(x), cabs(y));
                cs[g] = ax > 0 ? cabs(x) / ax : 1;
                sn[g] = ax > 0 ? (cabs(x) > 0 ? x / cabs(x) : 1) * conj(y) / ax : 0;
                for (k = 0; k <= m; k++)
                    x = H[j][k], y = H[i][k], H[j][k] = cs[g] * x + sn[g] * y,
                    H[i][k] = cs[g] * y - conj(sn[g]) * x;
            }
        for (g = 0, j = 0; j < m; j++) /* ... R Q + mu */
            for (i = j + 1; i <= m; i++, g++)
                for (k = 0; k <= m; k++)
                    x = H[k][j], y = H[k][i], H[k][j] = cs[g] * x + conj(sn[g]) * y,
                    H[k][i] = cs[g] * y - sn[g] * x;
        for (i = 0; i <= m; i++) H[i][i] += mu;
    }
    return pos;
}

static int inside(const double *x)
{
    int i;
    for (i = 1; i <= n; i++)
        if (!(x[i] >= U1[i] && x[i] <= U2[i])) return 0;
    return 1;
}

static void keep(const double *x)
{
    if (NSOL < NS) memcpy(SOL[NSOL++], x, sizeof SOL[0]);
}

static int point(void) /* records the point (Q, X) */
{
    double f0[n + 1];
    int i, st;
    FILE *f;
    jac(X, Q, JP, FQ, f0);
    IDX = unstable(JP, &st);
    LIST++;
    if ((f = fopen(F9 ? "stability.dat" : "results.dat", "a"))) {
        for (i = 0; i <= n; i++) fprintf(f, F9 ? "  %.6E" : " %.6E", i ? X[i] : Q);
        fprintf(f, "%s\n", F9 ? (st ? "  STABLE" : "  UNSTABLE") : "");
        fclose(f);
    }
    if (!F9 && (f = fopen("HTMLresults.dat", "a"))) {
        fprintf(f, "%6d", LIST);
        for (i = 0; i <= n; i++) fprintf(f, " %14.6E", i ? X[i] : Q);
        fprintf(f, " %6d  %s\n", IDX, st ? "STABLE" : "UNSTABLE");
        fclose(f);
    }
    return Q < QMX ? -1 : 0;
}

static int begin(double *Y, double *p, double *FR, int *IR, double *hh, double *yy, double *u1,
                 double *u2)
{
    int i, r;
    FILE *f;
    NA = IR[1], QMN = FR[1], QMX = FR[2], DQ = fabs(FR[3]), QS = FR[4];
    TOL = fmax(FR[7], 4 * DBL_EPSILON);
    LIM = IR[11] > 0 ? IR[11] : 20, LIM0 = IR[12] > 0 ? IR[12] : LIM;
    NSTEP = IR[13] > 0 ? IR[13] : 100000;
    LIST = NSOL = IDX = 0, CODE = -1;
    for (i = 1; i <= n + 1; i++) HH[i] = hh[i], YY[i] = yy[i];
    for (i = 1; i <= n; i++) U1[i] = u1[i], U2[i] = u2[i], X[i] = Y[i];
    for (i = 0; i < NPAR; i++) P[i] = p[i];
    if ((f = fopen(F9 ? "stability.dat" : "results.dat", "w"))) {
        fprintf(f, F9 ? "  Q" : "      Q      ");
        for (i = 1; i <= n; i++) fprintf(f, F9 ? "  X%d" : "      X%-7d", i);
        fprintf(f, "\n");
        fclose(f);
    }
    if (!F9 && (f = fopen("HTMLresults.dat", "w"))) {
        fprintf(f, "Stationary solutions and their stability (RiSolve stand-in)\n"
                   "N = %d unknowns, varied parameter p(%d)\nQMIN = %.6E, QMAX = %.6E, step = %.6E\n"
                   "Index = number of eigenvalues of the Jacobian df/dx with positive real part\n"
                   "STABLE = every eigenvalue has a negative real part, else UNSTABLE\n\n"
                   "Columns: LIST, Q, X1 .. X%d, Index, stability\n\n%s\n  LIST              Q"
                   "    X(1..N) ...  Index  Stability\n%s\n",
                n, NA, QMN, QMX, DQ, n, "----------", "----------");
        fclose(f);
    }
    for (i = 1; i <= n + 1; i++)
        if (!(HH[i] > 0)) return 12;
    if (!F9 && IR[7] != n + 1) return 14; /* library built for another model */
    if (NA < 1 || NA > NPAR) return 4;
    Q = F9 ? QMN : p[NA - 1];
    if (!(Q >= QMN && Q <= QMX)) return 4;
    if (!inside(X)) return 3;
    if (!(DQ > 0) && Q < QMX) return 7;
    if ((r = newton(X, Q, LIM0))) return r == 1 ? 1 : 14;
    if (!inside(X)) return 8;
    if (Q == QS) keep(X);
    return point();
}

static int advance(void) /* one continuation step from the last point */
{
    double t[n + 1], x[n + 1], z[n + 1], z0[n + 1], qn = fmin(Q + DQ, QMX);
    int i, r;
    if (QMX - qn < 1e-9 * DQ) qn = QMX;
    for (i = 1; i <= n; i++) t[i] = -FQ[i];
    if (gauss(JP, t)) return 6;
    for (i = 1; i <= n; i++) x[i] = X[i] + (qn - Q) * t[i];
    if ((r = newton(x, qn, LIM))) return r == 1 ? 6 : 2;
    if (!inside(x)) return 8;
    if ((Q - QS) * (qn - QS) < 0) { /* the solution at QSOLV: interpolated, then corrected */
        for (i = 1; i <= n; i++) z[i] = z0[i] = X[i] + (x[i] - X[i]) * (QS - Q) / (qn - Q);
        if (newton(z, QS, LIM)) memcpy(z, z0, sizeof z);
        keep(z);
    } else if (qn == QS) keep(x);
    Q = qn;
    memcpy(X, x, sizeof X);
    return point();
}

#ifndef RISOLVE9
static const char *MSG[] = {
    "Normal end: QMAX is reached", "Jacobian matrix degenerate at the start point",
    "Newton iterations exceed the limit", "Start solution outside the domain U1..U2",
    "Parameter outside [QMIN, QMAX] at the start point", "Number of steps reached",
    "Jacobian matrix degenerate", "Parameter step is zero", "Solution outside the domain U1..U2",
    "", "", "User interruption", "Standard steps HH must be positive", "",
    "Start solution not appropriate (no convergence, or RiSolve.dll built for another N)"};

void RiSolve(double *Y, double *p, double *FR, int *IR, double *hh, double *yy, double *u1,
             double *u2, int *L, double *YS)
{
    int c, i, j;
    FILE *f;
    if (*L == 0) c = begin(Y, p, FR, IR, hh, yy, u1, u2);
    else if (CODE >= 0) c = CODE; /* the run has ended: a further call repeats its end */
    else if (IR[17] == 1) c = 11;
    else if (LIST >= NSTEP) c = 5;
    else c = advance();
    if (c <= 0 && CODE < 0)
        for (i = 0; i <= n; i++) YS[i] = i ? X[i] : Q;
    if (c >= 0) CODE = c;
    *L = LIST, IR[7] = IDX, IR[20] = c;
    if ((f = fopen("error.DAT", "w"))) {
        fprintf(f, "RiSolve stand-in: continuation of f(x, p) = 0 in p(%d), N = %d\n"
                   "QMIN = %.6E, QMAX = %.6E, step = %.6E\nPoints computed: %d\n"
                   "Last parameter value: %.6E\nSolutions at QSOLV = %.6E: %d\nCode: %d\n"
                   "Diagnostics = %s\n", NA, n, QMN, QMX, DQ, LIST, Q, QS, NSOL, c,
                c < 0 ? "Point computed, the run goes on" : MSG[c]);
        fclose(f);
    }
    if ((f = fopen("Tab_Exl.mlt", "w"))) {
        fprintf(f, "%d\n", NSOL);
        for (j = 0; j < NSOL; j++) {
            fprintf(f, "Solution %d at QSOLV = %.9E\n", j + 1, QS);
            for (i = 1; i <= n; i++) fprintf(f, "%.9E\n", SOL[j][i]);
        }
        fclose(f);
    }
}
#else
void RiSolve(double *Y, int *IP, double *p, double *FR, int *IR, double *hh, double *yy,
             double *u1, double *u2)
{
    static const signed char code9[15] = {0, 1, 3, 4, 4, -5, -6, 2, -8, -9, -10, -11, 2, -13, 3};
    int c = begin(Y, p, FR, IR, hh, yy, u1, u2);
    (void)IP;
    while (c < 0) c = LIST >= NSTEP ? 5 : advance();
    IR[7] = IDX, IR[20] = code9[c];
}
#endif
