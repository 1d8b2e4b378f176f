// Stand-in for Accord.NET: Accord.MachineLearning.VectorMachines.Learning (the real library is not served).
// Linear SVMs trained by dual coordinate descent (Hsieh et al., 2008), one per class against the rest.
using System;
using Accord.Statistics.Kernels;

namespace Accord.MachineLearning.VectorMachines.Learning
{
    /// <summary>The loss the binary learner minimises: hinge (L1) or squared hinge (L2).</summary>
    public enum Loss
    {
        L1,
        L2
    }

    /// <summary>What the multiclass learner tells the factory of a binary learner.</summary>
    public class InnerParameters
    {
        internal InnerParameters(int classIndex) { ClassIndex = classIndex; }

        /// <summary>The class learned against all others.</summary>
        public int ClassIndex { get; }
    }

    /// <summary>Learns a linear two-class SVM w·x + b by coordinate descent on the dual.</summary>
    public class LinearDualCoordinateDescent
    {
        private const int MaxIterations = 1000;

        public Loss Loss { get; set; } = Loss.L2;
        public double Complexity { get; set; } = 1;
        public double Tolerance { get; set; } = 0.1;

        /// <summary>Labels are +1 or -1. Returns the weights followed by the bias.</summary>
        internal double[] Learn(double[][] x, int[] y)
        {
            int n = x.Length;
            int d = n == 0 ? 0 : x[0].Length;
            double c = Complexity;
            double diag = Loss == Loss.L2 ? 0.5 / c : 0;
            double upper = Loss == Loss.L2 ? double.PositiveInfinity : c;

            var w = new double[d + 1];          // the last entry is the bias (input 1)
            var alpha = new double[n];
            var qii = new double[n];
            var index = new int[n];
            for (int i = 0; i < n; i++)
            {
                double sq = 1;
                foreach (double v in x[i]) sq += v * v;
                qii[i] = sq + diag;
                index[i] = i;
            }

            var random = new Random(0);
            for (int iter = 0; iter < MaxIterations; iter++)
            {
                for (int i = n - 1; i > 0; i--)
                {
                    int j = random.Next(i + 1);
                    int t = index[i]; index[i] = index[j]; index[j] = t;
                }

                double pgMax = double.NegativeInfinity, pgMin = double.PositiveInfinity;
                foreach (int i in index)
                {
                    double[] xi = x[i];
                    double dot = w[d];
                    for (int k = 0; k < d; k++) dot += w[k] * xi[k];
                    double g = y[i] * dot - 1 + diag * alpha[i];

                    double pg = g;
                    if (alpha[i] == 0) pg = System.Math.Min(g, 0);
                    else if (alpha[i] == upper) pg = System.Math.Max(g, 0);

                    pgMax = System.Math.Max(pgMax, pg);
                    pgMin = System.Math.Min(pgMin, pg);

                    if (System.Math.Abs(pg) > 1e-12)
                    {
                        double old = alpha[i];
                        alpha[i] = System.Math.Min(System.Math.Max(old - g / qii[i], 0), upper);
                        double step = (alpha[i] - old) * y[i];
                        for (int k = 0; k < d; k++) w[k] += step * xi[k];
                        w[d] += step;
                    }
                }

                if (pgMax - pgMin <= Tolerance) break;
            }
            return w;
        }
    }

    /// <summary>Learns a multiclass machine: one binary learner per class, that class against the rest.</summary>
    public class MulticlassSupportVectorLearning<TKernel> where TKernel : IKernel, new()
    {
        public Func<InnerParameters, LinearDualCoordinateDescent> Learner { get; set; }

        /// <summary>Class labels run from 0 to the number of classes minus one.</summary>
        public MulticlassSupportVectorMachine<TKernel> Learn(double[][] x, int[] y)
        {
            if (x == null) throw new ArgumentNullException(nameof(x));
            if (y == null) throw new ArgumentNullException(nameof(y));
            if (x.Length != y.Length) throw new ArgumentException("The number of inputs and outputs differ.");
            if (x.Length == 0) throw new ArgumentException("There is nothing to learn from.");

            int classes = 0;
            foreach (int label in y)
            {
                if (label < 0) throw new ArgumentOutOfRangeException(nameof(y), "Class labels must not be negative.");
                classes = System.Math.Max(classes, label + 1);
            }

            int d = x[0].Length;
            var weights = new double[classes][];
            var biases = new double[classes];
            for (int k = 0; k < classes; k++)
            {
                var learner = Learner != null ? Learner(new InnerParameters(k)) : new LinearDualCoordinateDescent();
                var binary = new int[y.Length];
                for (int i = 0; i < y.Length; i++) binary[i] = y[i] == k ? 1 : -1;
                double[] w = learner.Learn(x, binary);
                weights[k] = new double[d];
                Array.Copy(w, weights[k], d);
                biases[k] = w[d];
            }
            return new MulticlassSupportVectorMachine<TKernel>(new TKernel(), weights, biases);
        }
    }
}
