// Stand-in for Accord.NET: Accord.MachineLearning.VectorMachines.MulticlassSupportVectorMachine (the real library is not served).
// One linear machine per class (one against the rest); the class with the highest score wins.
using System;
using Accord.Statistics.Kernels;

namespace Accord.MachineLearning.VectorMachines
{
    [Serializable]
    public class MulticlassSupportVectorMachine<TKernel> where TKernel : IKernel
    {
        private readonly double[][] weights;
        private readonly double[] biases;

        [NonSerialized] private double[] lastInput;
        [NonSerialized] private double[] lastScores;

        internal MulticlassSupportVectorMachine(TKernel kernel, double[][] weights, double[] biases)
        {
            Kernel = kernel;
            this.weights = weights;
            this.biases = biases;
        }

        public TKernel Kernel { get; }

        public int NumberOfClasses => weights.Length;

        public int NumberOfInputs => weights.Length == 0 ? 0 : weights[0].Length;

        /// <summary>Drops the scores kept for the last input.</summary>
        public void Reset()
        {
            lastInput = null;
            lastScores = null;
        }

        public double[] Scores(double[] input)
        {
            if (input == null) throw new ArgumentNullException(nameof(input));
            if (input.Length != NumberOfInputs)
                throw new IndexOutOfRangeException($"The input has {input.Length} dimensions, the machine expects {NumberOfInputs}.");
            if (!ReferenceEquals(input, lastInput) || lastScores == null)
            {
                var scores = new double[weights.Length];
                for (int k = 0; k < weights.Length; k++)
                    scores[k] = Kernel.Function(weights[k], input) + biases[k];
                lastInput = input;
                lastScores = scores;
            }
            return (double[])lastScores.Clone();
        }

        public int Decide(double[] input)
        {
            double[] scores = Scores(input);
            int best = 0;
            for (int k = 1; k < scores.Length; k++)
                if (scores[k] > scores[best]) best = k;
            return best;
        }

        public int[] Decide(double[][] input)
        {
            var result = new int[input.Length];
            for (int i = 0; i < input.Length; i++)
                result[i] = Decide(input[i]);
            return result;
        }

        /// <summary>The score of the decided class.</summary>
        public double Score(double[] input)
        {
            return Scores(input)[Decide(input)];
        }

        /// <summary>Class probabilities as the softmax of the scores.</summary>
        public double[] Probabilities(double[] input)
        {
            double[] scores = Scores(input);
            double logSum = LogSumExp(scores);
            var p = new double[scores.Length];
            for (int k = 0; k < scores.Length; k++)
                p[k] = System.Math.Exp(scores[k] - logSum);
            return p;
        }

        /// <summary>The log-probability of the decided class.</summary>
        public double LogLikelihood(double[] input)
        {
            double[] scores = Scores(input);
            return scores[Decide(input)] - LogSumExp(scores);
        }

        private static double LogSumExp(double[] values)
        {
            double max = double.NegativeInfinity;
            foreach (double v in values) max = System.Math.Max(max, v);
            double sum = 0;
            foreach (double v in values) sum += System.Math.Exp(v - max);
            return max + System.Math.Log(sum);
        }
    }
}
