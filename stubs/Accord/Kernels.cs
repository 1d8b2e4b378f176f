// Stand-in for Accord.NET: Accord.Statistics.Kernels.Linear (the real library is not served).
using System;

namespace Accord.Statistics.Kernels
{
    /// <summary>A kernel: the similarity of two vectors.</summary>
    public interface IKernel
    {
        double Function(double[] x, double[] y);
    }

    /// <summary>The linear kernel k(x, y) = x·y + constant.</summary>
    [Serializable]
    public class Linear : IKernel
    {
        public double Constant { get; set; }

        public double Function(double[] x, double[] y)
        {
            double sum = Constant;
            int n = System.Math.Min(x.Length, y.Length);
            for (int i = 0; i < n; i++)
                sum += x[i] * y[i];
            return sum;
        }
    }
}
