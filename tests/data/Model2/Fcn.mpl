# Test model: x1' = p1 - x1^2 (steady states x1 = sqrt(p1)), x2' = -p2*x2
f[1] := p[1] - x[1]^2;
f[2] := -p[2]*x[2];
