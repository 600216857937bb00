# Test model for 002's Solve button, made for the stand-in tools of stubs/native: a ring of 8
# components, x[i]' = p[6i-5] + p[6i-4]*x[i-1]/(1 + x[i-1]) - (p[6i-3] + ... + p[6i])*x[i]
# (x[0] is x[8]). With 002's positive parameters it has one stable steady state, x > 0.
f[1] := p[1] + p[2]*x[8]/(1 + x[8]) - (p[3] + p[4] + p[5] + p[6])*x[1];
f[2] := p[7] + p[8]*x[1]/(1 + x[1]) - (p[9] + p[10] + p[11] + p[12])*x[2];
f[3] := p[13] + p[14]*x[2]/(1 + x[2]) - (p[15] + p[16] + p[17] + p[18])*x[3];
f[4] := p[19] + p[20]*x[3]/(1 + x[3]) - (p[21] + p[22] + p[23] + p[24])*x[4];
f[5] := p[25] + p[26]*x[4]/(1 + x[4]) - (p[27] + p[28] + p[29] + p[30])*x[5];
f[6] := p[31] + p[32]*x[5]/(1 + x[5]) - (p[33] + p[34] + p[35] + p[36])*x[6];
f[7] := p[37] + p[38]*x[6]/(1 + x[6]) - (p[39] + p[40] + p[41] + p[42])*x[7];
f[8] := p[43] + p[44]*x[7]/(1 + x[7]) - (p[45] + p[46] + p[47] + p[48])*x[8];
