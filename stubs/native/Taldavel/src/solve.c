/* Stand-in for the outside ODE solver library Solve.dll, which is not available. make_solve_dll.bat
   compiles it with the model code from mpl.c (NEQ, NPAR, model_f) into Taldavel/OUTPUT/Solve.dll.
   Solve(F_Y, F_Param, I_Param, I_Y, p) integrates x' = f(t, x, p) from F_Y[0] to F_Y[N+1] with the
   explicit Dormand-Prince 5(4) Runge-Kutta pair, step size controlled by RTOL = F_Param[0] and
   ATOL = F_Param[1]; F_Y[0] / F_Y[1..N] return the time and state reached. I_Y[0] (IDO): 1 starts
   a new integration, anything else continues it; out 2 (3 stays 3), -1 more steps needed than
   I_Param[6] (if I_Param[1] = 1, else 100000), -2 step size underflow, -3 illegal input.
   I_Param[2] > 0 limits the step size. I_Param[20] / F_Param[20] = k and |f_k| of the largest |f_k|
   at the point reached. MF 21 / 22 (I_Param[0]) need no Jacobian here. */
#include <math.h>

static const double C[7] = {0, .2, .3, .8, 8. / 9, 1, 1},
    A[7][6] = {{0}, {.2}, {3. / 40, 9. / 40}, {44. / 45, -56. / 15, 32. / 9},
               {19372. / 6561, -25360. / 2187, 64448. / 6561, -212. / 729},
               {9017. / 3168, -355. / 33, 46732. / 5247, 49. / 176, -5103. / 18656},
               {35. / 384, 0, 500. / 1113, 125. / 192, -2187. / 6784, 11. / 84}},
    E[7] = {71. / 57600, 0, -71. / 16695, 71. / 1920, -17253. / 339200, 22. / 525, -1. / 40};
static double hs; /* step size carried from call to call */

void Solve(double *Y, double *FP, int *IP, int *IY, double *p)
{
    enum { n = NEQ };
    double k[7][n + 1], y[n + 1], z[n + 1], t = Y[0], te = Y[n + 1], rt = FP[0], at = FP[1];
    double dir = te < t ? -1 : 1, h, err, d, d0 = 0, d1 = 0;
    int i, j, m, st, ns = 0, mx = IP[1] == 1 && IP[6] > 0 ? IP[6] : 100000;
    if (IY[2] != n || !(rt >= 0 && at >= 0 && rt + at > 0) || !isfinite(t) || !isfinite(te)) {
        IY[0] = -3;
        return;
    }
    st = IY[0] == 3 ? 3 : 2;
    for (i = 1; i <= n; i++) y[i] = Y[i];
    model_f(t, y, p, k[0]);
    if (IY[0] == 1 || hs == 0) {
        for (i = 1; i <= n; i++) {
            d = at + rt * fabs(y[i]);
            d0 += y[i] * y[i] / (d * d);
            d1 += k[0][i] * k[0][i] / (d * d);
        }
        hs = d0 < 1e-10 || d1 < 1e-10 ? 1e-6 : .01 * sqrt(d0 / d1);
    }
    while (dir * (te - t) > 0) {
        if (ns++ >= mx) { st = -1; break; }
        h = fmin(hs, fabs(te - t));
        if (IP[2] > 0) h = fmin(h, IP[2]);
        if (t + dir * h == t) { st = -2; break; }
        for (j = 1; j < 7; j++) {
            for (i = 1; i <= n; i++) {
                for (m = 0, z[i] = 0; m < j; m++) z[i] += A[j][m] * k[m][i];
                z[i] = y[i] + dir * h * z[i];
            }
            model_f(t + dir * C[j] * h, z, p, k[j]);
        }
        for (err = 0, i = 1; i <= n; i++) {
            for (d = 0, j = 0; j < 7; j++) d += E[j] * k[j][i];
            d = h * d / (at + rt * fmax(fabs(y[i]), fabs(z[i])));
            err += d * d;
        }
        err = sqrt(err / n);
        d = h * fmin(5, fmax(.2, .9 * pow(fmax(err, 1e-10), -.2)));
        if (!(err <= 1)) { hs = fmin(d, .5 * h); continue; } /* rejected (also NaN) */
        t = h == fabs(te - t) ? te : t + dir * h;
        for (i = 1; i <= n; i++) y[i] = z[i], k[0][i] = k[6][i];
        hs = h < hs ? fmax(hs, d) : d; /* a step cut short at te does not shrink hs */
    }
    Y[0] = t;
    for (i = 1, j = 1; i <= n; i++) {
        Y[i] = y[i];
        if (fabs(k[0][i]) > fabs(k[0][j])) j = i;
    }
    IP[20] = j;
    FP[20] = fabs(k[0][j]);
    IY[0] = st;
}
